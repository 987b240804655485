''' <summary>
''' Drafts bra sloper and bra cup pattern pieces on the active CAD drawing from udtMeas measurements
''' and udtSetting/udtStyle options. Each of the five sloper routines runs the same pipeline: helper
''' calls gather bust, chest, waist, neckline and apex values; front points are placed around
''' FUDartPoint and back band points around BDartPoint; the front curve total is compared with
''' BustCurve and, when it is at least 1/4 over, points are moved by a sixth of the excess; lines
''' and arcs are then added on numbered layers. All points, lengths and angles are private module
''' fields, so every call overwrites the geometry of the previous one. The two Draw...DiagonalCopy
''' routines take no measurements themselves and read the fields an earlier sloper call left, and
''' the wire curve lengths they use are assigned only by VerticalBraSloperDiagonal.
''' </summary>
Module modBraSlopers

    Private RtWireCurveLength As Double ' set to lower bra cup and then used to calculate band length
    Private LtWireCurveLength As Double ' set to diagonal upper bra cup and then used to calculate band length
    ''' <summary>
    ''' CFDartAngle and SSDartAngle are written only by VerticalBraSloperDiagonal, from CalcAngle on
    ''' FUDartPoint with the CFUpperMid/CFLowerMid pair and the UFSSMid/LFSSMid pair.
    ''' </summary>
    Private CFDartAngle As Double
    Private SSDartAngle As Double
    ''' <summary>
    ''' Set by every sloper routine except VerticalBraSloper, always after the shoulder legs have
    ''' had their quarter turns; DrawBraUpperCupDiagonalCopy reads it to swing CfTop and CFUpperMid,
    ''' so it depends on one of those four routines having run.
    ''' </summary>
    Private ShoulderDartAngle As Double
    ''' <summary>
    ''' Holds BChest minus ArmDepth.X; the centre back edge is placed at its negative X and the back
    ''' dart sits 3 units in from there.
    ''' </summary>
    Private dBodyWidth As Double
    ''' <summary>
    ''' FStrapPt and BStrapPt are filled by LocateMid from the front or back shoulder and neck
    ''' points; only VerticalBraSloperDiagonal measures strap lengths from them.
    ''' </summary>
    Private FStrapPt As Point2d
    Private BStrapPt As Point2d
    Private CfTop As Point2d
    Private CFBottom As Point2d
    Private CBTop As Point2d
    Private CBBottom As Point2d
    Private SSTop As Point2d
    Private SSBottom As Point2d
    Private FSSTop As Point2d
    Private FSSBottom As Point2d
    Private BWaistLeft As Point2d
    Private BWaistRight As Point2d
    Private BDartPoint As Point2d

    'UpperFront
    Private CurveLength1 As Double
    ''' <summary>
    ''' CurveLength1 to CurveLength3 are the side-seam, left wire and right wire pieces;
    ''' CurveLength4 adds BraCfHeight to them and is the total checked against udtMeas.BustCurve.
    ''' </summary>
    Private CurveLength2 As Double
    Private CurveLength3 As Double
    Private CurveLength4 As Double
    Private UFSSMid As Point2d
    Private LFSSMid As Point2d
    Private FSSMid As Point2d
    Private CFLowerMid As Point2d
    Private CFUpperMid As Point2d
    Private CfMid As Point2d
    Private MidBustCurve As Point2d
    Private MidLtWireCurve As Point2d
    Private MidRtWireCurve As Point2d
    Private MidRtBustCurve As Point2d
    ''' <summary>
    ''' One sixth of the amount by which CurveLength4 exceeds BustCurve; it is reassigned only when
    ''' that excess is at least 1/4, otherwise it keeps the value from an earlier call.
    ''' </summary>
    Private CurveAdj As Double
    Private BWaistDartAngle As Double
    Private FArmDepth As Point2d
    Private FSideWaist As Point2d
    Private BArmDepth As Point2d
    Private BSideWaist As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private SideDartAngle As Double
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartAngle As Double
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeft As Point2d
    Private WaistRight As Point2d
    Private FWaist As Double
    Private BChest As Double
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points reused for construction lines, marking ends and label
    ''' positions; each use sets the coordinates it needs just before, so their values mean nothing
    ''' between steps.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    ''' <summary>
    ''' Depth is always Cb / 2, which makes CbWaist come out as 1 whatever Cb is.
    ''' </summary>
    Private Depth As Double
    Private BWaist As Double
    Private SideWaist As Point2d
    ''' <summary>
    ''' Bust apex from GetFrontBraDartPoint; every front Y coordinate and most back ones are offsets
    ''' from its Y, and the darts are measured and turned about it.
    ''' </summary>
    Private FUDartPoint As Point2d
    ''' <summary>
    ''' Scratch length, re-measured just before most LinePt calls and reused as an arc length in the
    ''' drawing routines.
    ''' </summary>
    Private LegLength As Double
    Private Int1 As Point2d
    Private Int2 As Point2d
    ''' <summary>
    ''' Scratch points whose meaning changes per routine; in both drawing routines P4 marks the
    ''' point one third along an arc.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private dAngle As Double
    Private CbWaist As Double
    Private BWaistDart As Double
    Private ArmDepth As Point2d
    ''' <summary>
    ''' Filled by BraBustCupAdjustment and passed on to CalcNeckShoulderPoints in every sloper
    ''' routine, so the cup adjustment call must come first.
    ''' </summary>
    Private BustAdj As Double

    ''' <summary>
    ''' Drafts the base sloper in black: the front cup around FUDartPoint and the back band around
    ''' BDartPoint, drawing both outlines and their markings. Unlike the other sloper routines it
    ''' neither calls GetChest nor sets ShoulderDartAngle, and its below-threshold curve branch
    ''' leaves UFSSMid and LFSSMid untouched.
    ''' </summary>
    Friend Sub VerticalBraSloper()
        Try

            ' Layer 195 in black is selected before anything is drawn and selected again before
            ' the back outline, after the markings calls.
            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Black)

            Call BraBustCupAdjustment(BustAdj)

            ' GetBraChest supplies BChest, read later for dBodyWidth; GetFrontBraDartPoint must
            ' precede every use of FUDartPoint below.
            Call GetBraChest(FChest, BChest)

            Call GetFrontBraDartPoint(FUDartPoint)

            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()

            Call CalcNeckShoulderPoints(BustAdj)

            ' Cb waist point 1" above Depth

            Depth = udtMeas.Cb / 2
            ' With Depth = Cb / 2 the terms cancel: Cb 14 gives Depth 7 and CbWaist 7 + 1 - 7 = 1.
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            ' The width returned here becomes the spacing between BWaistLeft and BWaistRight and
            ' half of it the X offset of BDartPoint.
            BWaistDart = BraBackDartWidth()

            ' Strap points are taken from the shoulder and neck points that CalcNeckShoulderPoints
            ' and CalcNeckline produced, so those calls must come first.
            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            Call LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' calculate Waist & Dart Points for Front

            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)

            ' Locate gets FUDartPoint, the current waist point and BustRadius and writes back into
            ' the same waist point, so both lower dart legs are re-placed relative to the apex
            ' with the same radius.
            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' need to find shoulder end points

            Call LocateMid(gdpFNeckPt, gdpFShldPt, ShoulderRight)
            ' ShoulderRight starts as the midpoint of the front neck and shoulder points, and
            ' ShoulderLeft is set off from it by SideDartAngle about the apex.
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' ShoulderRight is re-placed using BraHeight and LegLength is re-measured, so the
            ' ShoulderLeft rebuilt next uses the new leg length and replaces the one just
            ' computed.
            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Lower the center front and center back so
            ' CFTop and CBTop are parallel with the line
            ' between CFBottom and CBBottom
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' Each upper leg is swung by a quarter of SideDartAngle about FUDartPoint,
            ' ShoulderRight by the negative quarter and ShoulderLeft by the positive one.
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            ' Equals BChest - ArmDepth.X: BChest 9 and ArmDepth.X 0.5 give 8.5, putting CBTop and
            ' CBBottom at X = -8.5.
            dBodyWidth = -(ArmDepth.X - BChest)

            CfTop.X = 0
            ' CfTop and CFBottom straddle the apex height by half BraCfHeight each: apex Y 10 and
            ' BraCfHeight 2 give 11 and 9.
            CfTop.Y = FUDartPoint.Y + (udtSetting.BraCfHeight / 2)

            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - (udtSetting.BraCfHeight / 2)

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            ' CfMid, CFUpperMid and CFLowerMid all start at (0, apex Y); the curve adjustment and
            ' later swings move the upper and lower ones apart.
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -dBodyWidth
            ' VB's / operator yields a Double, so 1 / 2 is 0.5; CBTop sits 0.5 above the apex and
            ' CBBottom BraCbHeight - 0.5 below it, so the edge spans BraCbHeight: apex Y 10 and
            ' BraCbHeight 3 give 10.5 and 7.5.
            CBTop.Y = FUDartPoint.Y + 1 / 2

            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 1 / 2)

            '  calculate Waist & Dart Points for Back
            BDartPoint.X = -((dBodyWidth - 3) - (BWaistDart / 2))
            ' Worked example: dBodyWidth 8.5 and BWaistDart 1 give BWaistLeft.X -5.5,
            ' BWaistRight.X -4.5 and BDartPoint.X -5.0, with both waist points on Y = 0 and the
            ' dart point 1 above the apex.
            BDartPoint.Y = FUDartPoint.Y + 1

            BWaistRight.X = -((dBodyWidth - 3) - BWaistDart)
            BWaistRight.Y = 0

            BWaistLeft.X = -(dBodyWidth - 3)
            BWaistLeft.Y = 0

            ' need to find Waist Dart angle

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            ' The angle is doubled and each leg is then swung by half of it in opposite senses, so
            ' each leg moves by the angle first measured; the legs are then re-placed BraCbHeight
            ' + 1/4 from BDartPoint and the angle is measured again.
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            Call LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Call Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + (1 / 4), BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            Call LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Call Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + (1 / 4), BWaistLeft)

            ' This final angle is the one used further down to swing CBTop and CBBottom about
            ' BDartPoint.
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            ' dpP0 and dpP1 share X = ArmDepth.X, forming a vertical line; SSTop is where
            ' CBTop–BDartPoint meets it, found before CBTop is swung, and SSBottom is then placed
            ' BraCbHeight + 1/2 from SSTop toward dpP1.
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + (1 / 2), SSBottom)

            ' A vertical line at X = -BustMound; FSSTop is where SSTop–ShoulderLeft meets it.
            dpP0.X = -(udtMeas.BustMound)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound)
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            ' A point 5 below FSSTop gives a vertical through FSSTop; FSSBottom is its meeting
            ' with SSBottom–WaistLeft, then pushed 3/8 in +X, so the FSSTop–FSSBottom line leans
            ' and FSSMid is found on the leaning line.
            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5

            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)

            FSSBottom.X = FSSBottom.X + (3 / 8)

            ' The horizontal through the apex out to X = -BustMound; FSSMid is where it crosses
            ' FSSTop–FSSBottom.
            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y

            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            ' The centre back points are swung by the final back dart angle about BDartPoint only
            ' now, after SSTop has been found from the unswung CBTop.
            LegLength = LINELENGTH(BDartPoint, CBTop)
            Call LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            Call LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)
            ' CurveLength1 is straight from FSSTop to FSSMid; the two arcs run from each waist
            ' point through a control point 1/4 toward FSSBottom or CFBottom to FSSMid or
            ' CFLowerMid.
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            ' Excess = CurveLength4 - BustCurve: 13.0 against 12.4 gives 0.6, at least 1/4, so
            ' CurveAdj = 0.1; against 12.9 the excess is 0.1 and nothing moves. Here the
            ' small-excess branch is empty.
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6

                ' lengthen UFShldMid and UFSSMid and LFSSMid
                Call Locate(FSSTop, FSSMid, 0.15, FSSTop)
                ' The call just before moves FSSTop by a fixed 0.15 toward FSSMid; UFSSMid then
                ' lies CurveAdj from FSSMid toward that moved FSSTop.
                Call Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                ' Shorten CFUpperMid so there will be a line
                ' between Center Front and the waist point
                Call Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                ' CfTop is rebuilt a full BraCfHeight above the moved CFUpperMid: CFUpperMid at
                ' (0, 10.1) with BraCfHeight 2 gives CfTop (0, 12.1), where it began at 11.
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                ' LFSSMid and the new CFLowerMid are taken CurveAdj along arcs whose far ends are
                ' still the old waist points; the waist points move afterwards, and WaistRight's
                ' arc already uses the moved CFLowerMid, so this order fixes the result.
                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)

                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                ' After the arc step each waist point is re-placed with BustRadius from the apex,
                ' as was done before the adjustment.
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

            End If

            ' The wire arcs still use the control points computed before the adjustment, with the
            ' current end points.
            Call AddArcBP(WaistLeft, MidLtWireCurve, FSSMid)
            Call AddArcBP(WaistRight, MidRtWireCurve, CFLowerMid)

            ' Front outline: centre front edge, top and bottom edges to the dart legs, and the two
            ' legs from the apex.
            Call AddLineBP(CfTop, CFBottom)
            Call AddLineBP(CfTop, ShoulderRight)
            Call AddLineBP(CFBottom, WaistRight)
            Call AddLineBP(FUDartPoint, ShoulderRight)
            Call AddLineBP(FUDartPoint, WaistRight)

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y

            ' Marks the horizontal from centre front to the apex; the matching call below marks
            ' from the apex out to X = -BustMound.
            Call DrawMarkings(dpP0, FUDartPoint)

            Call AddLineBP(FSSTop, FSSBottom)
            Call AddLineBP(ShoulderLeft, FSSTop)
            Call AddLineBP(WaistLeft, FSSBottom)
            Call AddLineBP(FUDartPoint, ShoulderLeft)
            Call AddLineBP(FUDartPoint, WaistLeft)

            dpP1.X = -udtMeas.BustMound
            dpP1.Y = FUDartPoint.Y

            Call DrawMarkings(FUDartPoint, dpP1)

            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Black)

            Call DrawMarkings(SSTop, SSBottom)

            ' Back outline: top CBTop–BDartPoint–SSTop–FSSTop and bottom
            ' CBBottom–BWaistRight–SSBottom–FSSBottom, with both side edges.
            Call AddLineBP(CBTop, CBBottom)
            Call AddLineBP(CBTop, BDartPoint)
            Call AddLineBP(BDartPoint, SSTop)
            Call AddLineBP(SSTop, FSSTop)
            Call AddLineBP(FSSTop, FSSBottom)
            Call AddLineBP(CBBottom, BWaistRight)
            Call AddLineBP(BWaistRight, SSBottom)
            Call AddLineBP(SSBottom, FSSBottom)

        Catch ex As Exception
            ' The failing method's name goes to GeneralError; entities added before the exception
            ' stay in the drawing, since this handler removes nothing.
            Dim sFunctionName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Repeats VerticalBraSloper's construction in red, adding GetChest and ShoulderDartAngle and
    ''' filling UFSSMid and LFSSMid in both curve branches, then draws only the split front cup:
    ''' upper cup on layer 100 and lower cup on layer 102.
    ''' </summary>
    Friend Sub VerticalBraSloperAdjusted()
        Try
            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Red)

            Call BraBustCupAdjustment(BustAdj)

            Call GetFrontBraDartPoint(FUDartPoint)
            ' GetChest runs before GetBraChest with the same two variables, so the values left in
            ' FChest and BChest after GetBraChest are the ones read later.
            Call GetChest(FChest, BChest)

            Call GetBraChest(FChest, BChest)

            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()

            Call CalcNeckShoulderPoints(BustAdj)

            ' Cb waist point 1" above Depth
            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            BWaistDart = BraBackDartWidth()

            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            Call LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' calculate Waist & Dart Points for Front

            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            dBodyWidth = -(ArmDepth.X - BChest)


            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' need to find shoulder end points
            Call LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Lower the center front and center back so
            ' CFTop and CBTop are parallel with the line
            ' between CFBottom and CBBottom
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            ' Measured after the quarter turns, so it reflects the final shoulder legs.
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)
            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + (udtSetting.BraCfHeight / 2)

            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - (udtSetting.BraCfHeight / 2)

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -dBodyWidth
            CBTop.Y = FUDartPoint.Y + 1 / 2

            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 1 / 2)

            '  calculate Waist & Dart Points for Back
            BDartPoint.X = -((dBodyWidth - 3) - (BWaistDart / 2))
            BDartPoint.Y = FUDartPoint.Y + 1

            BWaistRight.X = -((dBodyWidth - 3) - BWaistDart)
            BWaistRight.Y = 0

            BWaistLeft.X = -(dBodyWidth - 3)
            BWaistLeft.Y = 0

            ' need to find Waist Dart angle

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            Call LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Call Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + (1 / 4), BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            Call LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Call Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + (1 / 4), BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)


            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + (1 / 2), SSBottom)

            dpP0.X = -(udtMeas.BustMound)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound)
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5

            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)

            FSSBottom.X = FSSBottom.X + (3 / 8)

            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y

            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            Call LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            Call LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            ' Length of curve 
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            '   3-21
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            ' length of the cf line and two darts
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                ' With a small excess both split points collapse onto FSSMid, so the upper and
                ' lower cups meet at one side-seam point.
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y

            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6

                ' lengthen UFShldMid and UFSSMid and LFSSMid
                Call Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Call Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                ' Shorten CFUpperMid so there will be a line
                ' between Center Front and the waist point
                Call Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)

                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

            End If

            ' Upper cup outline: CfTop to ShoulderRight, both upper legs from the apex, and the
            ' side from ShoulderLeft through FSSTop down to UFSSMid.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' new corner lines are needed
            Call AddLineBP(CfTop, CFUpperMid)
            Call AddLineBP(CfTop, ShoulderRight)
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(CFUpperMid, FUDartPoint)
            Call AddLineBP(ShoulderLeft, FSSTop)
            Call AddLineBP(FUDartPoint, ShoulderLeft)
            Call AddLineBP(FSSTop, UFSSMid)
            Call AddLineBP(FUDartPoint, UFSSMid)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            Call AddLineBP(FUDartPoint, WaistRight)
            ' The wire control point is re-taken from the adjusted WaistLeft toward LFSSMid and
            ' lowered 0.1 before drawing, so the arc follows the moved ends; the right wire is
            ' handled the same way.
            Call Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            Call AddArcBP(WaistLeft, MidLtWireCurve, LFSSMid)
            Call AddLineBP(FUDartPoint, WaistLeft)
            Call AddLineBP(LFSSMid, FUDartPoint)
            Call AddLineBP(CFLowerMid, FUDartPoint)
            Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1
            Call AddArcBP(CFLowerMid, MidRtWireCurve, WaistRight)

        Catch ex As Exception
            Dim sFunctionName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same construction as VerticalBraSloperAdjusted, then CfTop and CFUpperMid are swung by
    ''' -ShoulderDartAngle and CFLowerMid by WaistDartAngle about the apex before the front cup is
    ''' drawn. No layer change follows the first, so everything lands on layer 195 in red.
    ''' </summary>
    Friend Sub VerticalBraSloperHorizontal()
        Try
            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Red)

            Call BraBustCupAdjustment(BustAdj)

            Call GetFrontBraDartPoint(FUDartPoint)

            Call GetChest(FChest, BChest)

            Call GetBraChest(FChest, BChest)

            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()

            Call CalcNeckShoulderPoints(BustAdj)

            ' Cb waist point 1" above Depth
            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            BWaistDart = BraBackDartWidth()

            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            ' The back strap midpoint takes the neck point first here; the other routines pass the
            ' shoulder point first.
            Call LocateMid(gdpBNeckPt, gdpBShldPt, BStrapPt)

            ' calculate Waist & Dart Points for Front

            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            dBodyWidth = -(ArmDepth.X - BChest)

            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' need to find shoulder end points
            Call LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Lower the center front and center back so
            ' CFTop and CBTop are parallel with the line
            ' between CFBottom and CBBottom
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + (udtSetting.BraCfHeight / 2)

            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - (udtSetting.BraCfHeight / 2)

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -dBodyWidth
            CBTop.Y = FUDartPoint.Y + 1 / 2

            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 1 / 2)

            '  calculate Waist & Dart Points for Back
            BDartPoint.X = -((dBodyWidth - 3) - (BWaistDart / 2))
            BDartPoint.Y = FUDartPoint.Y + 1

            BWaistRight.X = -((dBodyWidth - 3) - BWaistDart)
            BWaistRight.Y = 0

            BWaistLeft.X = -(dBodyWidth - 3)
            BWaistLeft.Y = 0

            ' need to find Waist Dart angle

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            Call LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Call Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + (1 / 4), BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            Call LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Call Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + (1 / 4), BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + (1 / 2), SSBottom)

            dpP0.X = -(udtMeas.BustMound)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound)
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5

            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)


            FSSBottom.X = FSSBottom.X + (3 / 8)

            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y

            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            Call LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            Call LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            ' Length of curve 
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            '   3-21
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            ' length of the cf line and two darts
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                'Do not adjust Bust Curve
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6

                ' lengthen UFShldMid and UFSSMid and LFSSMid
                Call Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Call Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                ' Shorten CFUpperMid so there will be a line
                ' between Center Front and the waist point
                Call Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)

                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

            End If

            ' Both dart angles are measured after the curve adjustment, so they use the final
            ' waist and shoulder legs.
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            ' repeat 9-3
            'lower cfneck to cfwaist
            LegLength = LINELENGTH(FUDartPoint, CfTop)
            ' CfTop and CFUpperMid are swung by -ShoulderDartAngle about the apex, with lengths
            ' re-measured first; DrawBraUpperCupDiagonalCopy repeats this same step.
            Call LinePt(FUDartPoint, CfTop, LegLength, -(ShoulderDartAngle), CfTop)
            LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
            Call LinePt(FUDartPoint, CFUpperMid, LegLength, -(ShoulderDartAngle), CFUpperMid)


            Dim angle1 As Double
            angle1 = RAD2DEG(WaistDartAngle)

            LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
            ' A trial swing by -WaistDartAngle goes into P0; if P0 ends above the apex, CFLowerMid
            ' is swung by +WaistDartAngle instead, otherwise by the trial sign.
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle), P0)
            If P0.Y > FUDartPoint.Y Then
                Call LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
            Else
                Call LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle), CFLowerMid)
            End If
            WaistRight.X = WaistRight.X
            WaistRight.Y = WaistRight.Y

            WaistLeft.X = WaistLeft.X
            WaistLeft.Y = WaistLeft.Y

            ' new corner lines are needed
            Call AddLineBP(CfTop, CFUpperMid)
            Call AddLineBP(CfTop, ShoulderLeft)
            Call AddLineBP(CFUpperMid, FUDartPoint)
            Call AddLineBP(ShoulderLeft, FSSTop)
            Call AddLineBP(FUDartPoint, ShoulderLeft)
            Call AddLineBP(FSSTop, UFSSMid)
            Call AddLineBP(FUDartPoint, UFSSMid)

            ' lower waist point separated to be in line with bust 
            Call Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            ' The lower cup edge is a single arc from the swung CFLowerMid through WaistLeft to
            ' LFSSMid.
            Call AddArcBP(CFLowerMid, WaistLeft, LFSSMid)

            Call AddLineBP(FUDartPoint, WaistLeft)
            Call AddLineBP(LFSSMid, FUDartPoint)
            Call AddLineBP(CFLowerMid, FUDartPoint)

        Catch ex As Exception
            Dim sFunctionName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same construction as VerticalBraSloperAdjusted up to the curve check; the side and lower
    ''' centre front legs are then swung by half the waist dart each, a band arc is drawn levelled
    ''' about P10, and the lower cup outline goes on layer 102.
    ''' </summary>
    Friend Sub VerticalBraSloperRotatedForBand()
        ' P10, P11 and PMid are the start, middle and end points of the band arc and exist only
        ' inside this routine.
        Dim P11 As Point2d
        Dim P10 As Point2d
        Dim PMid As Point2d

        Try

            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Red)

            Call BraBustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)

            Call GetBraChest(FChest, BChest)

            Call GetFrontBraDartPoint(FUDartPoint)

            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()

            Call CalcNeckShoulderPoints(BustAdj)

            ' Cb waist point 1" above Depth
            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            BWaistDart = BraBackDartWidth()

            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            Call LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' calculate Waist & Dart Points for Front
            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            dBodyWidth = -(ArmDepth.X - BChest)

            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' need to find shoulder end points
            Call LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Lower the center front and center back so
            ' CFTop and CBTop are parallel with the line
            ' between CFBottom and CBBottom
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + (udtSetting.BraCfHeight / 2)

            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - (udtSetting.BraCfHeight / 2)

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -dBodyWidth
            CBTop.Y = FUDartPoint.Y + (1 / 2)

            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - (1 / 2))

            '  calculate Waist & Dart Points for Back
            BDartPoint.X = -((dBodyWidth - 3) - (BWaistDart / 2))
            BDartPoint.Y = FUDartPoint.Y + 1

            BWaistRight.X = -((dBodyWidth - 3) - BWaistDart)
            BWaistRight.Y = 0

            BWaistLeft.X = -(dBodyWidth - 3)
            BWaistLeft.Y = 0

            ' need to find Waist Dart angle

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            Call LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Call Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + (1 / 4), BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            Call LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Call Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + (1 / 4), BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + (1 / 2), SSBottom)

            dpP0.X = -(udtMeas.BustMound)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound)
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5

            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)

            FSSBottom.X = FSSBottom.X + (3 / 8)

            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y

            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            Call LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            Call LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            ' Length of curve 
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            '   3-21
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            ' length of the cf line and two darts
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then

                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6

                ' lengthen UFShldMid and UFSSMid and LFSSMid
                Call Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Call Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                ' Shorten CFUpperMid so there will be a line
                ' between Center Front and the waist point
                Call Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)

                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

            End If

            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

            '9-9
            ' rotate dart legs
            LegLength = LINELENGTH(FUDartPoint, LFSSMid)
            ' P10 is LFSSMid swung +half the waist dart, P1 is CFLowerMid swung -half, and P11
            ' comes from the WaistLeft direction using BustRadius, swung +half.
            Call LinePt(FUDartPoint, LFSSMid, LegLength, (WaistDartAngle / 2), P10)

            LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle / 2), P1)
            Call LinePt(FUDartPoint, WaistLeft, udtMeas.BustRadius, (WaistDartAngle / 2), P11)

            ' dpP0 shares P1's X and P10's Y, so P10–dpP0 is horizontal and dpP0–P1 vertical;
            ' CalcAngle on these three gives dAngle, and P1 and P11 are swung by -dAngle about P10
            ' to form the band arc.
            dpP0.X = P1.X
            dpP0.Y = P10.Y

            dAngle = CalcAngle(P10, dpP0, P1)

            LegLength = LINELENGTH(P10, P1)
            Call LinePt(P10, P1, LegLength, -(dAngle), PMid)
            LegLength = LINELENGTH(P10, P11)
            Call LinePt(P10, P11, LegLength, -(dAngle), P11)
            Call AddArcBP(P10, P11, PMid)


            ' Layer 104 is replaced at once by 102, so the lower cup outline below goes on layer
            ' 102 with colUSFront.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            Call AddLineBP(FUDartPoint, WaistRight)
            Call Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            Call AddArcBP(WaistLeft, MidLtWireCurve, LFSSMid)
            Call AddLineBP(FUDartPoint, WaistLeft)
            Call AddLineBP(LFSSMid, FUDartPoint)
            Call AddLineBP(CFLowerMid, FUDartPoint)

            Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1
            Call AddArcBP(CFLowerMid, MidRtWireCurve, WaistRight)

        Catch ex As Exception
            Dim sFunctionName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the diagonal variant: the apex is shifted by half BraCfWidth, strap lengths are
    ''' stored in udtSetting, the back edge is lengthened by BraBand, and the wire curve lengths and
    ''' dart angles read by the drawing routines are set before upper and lower cups are drawn on
    ''' layers 100 and 102.
    ''' </summary>
    Friend Sub VerticalBraSloperDiagonal()
        Try

            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Red)

            Call BraBustCupAdjustment(BustAdj)

            Call GetBraChest(FChest, BChest)

            Call GetFrontBraDartPoint(FUDartPoint)

            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()

            Call CalcNeckShoulderPoints(BustAdj)

            ' Cb waist point 1" above Depth
            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            ' The apex moves half BraCfWidth in +X, and the BustMound line below is shifted by the
            ' same amount: BraCfWidth 1 moves both by 0.5, while the centre front points stay at X
            ' = 0.
            FUDartPoint.X = FUDartPoint.X + (udtSetting.BraCfWidth / 2)
            BWaistDart = BraBackDartWidth()

            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            ' Writes into udtSetting: the straight length from the shifted apex to FStrapPt;
            ' BStrapLength is likewise measured from BDartPoint once that is placed, and both are
            ' overwritten on every call.
            udtSetting.FStrapLength = LINELENGTH(FUDartPoint, FStrapPt)
            Call LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' calculate Waist & Dart Points for Front

            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            dBodyWidth = -(ArmDepth.X - BChest)

            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' need to find shoulder end points
            Call LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Lower the center front and center back so
            ' CFTop and CBTop are parallel with the line
            ' between CFBottom and CBBottom
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + (udtSetting.BraCfHeight / 2)

            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - (udtSetting.BraCfHeight / 2)

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -dBodyWidth
            CBTop.Y = FUDartPoint.Y + (1 / 2)

            CBBottom.X = -dBodyWidth
            ' Adding BraBand makes the back edge span BraCbHeight + BraBand: apex Y 10,
            ' BraCbHeight 3 and BraBand 1 give CBTop 10.5 and CBBottom 6.5.
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight + udtSetting.BraBand - (1 / 2))

            '  calculate Waist & Dart Points for Back
            BDartPoint.X = -((dBodyWidth - 3) - (BWaistDart / 2))
            BDartPoint.Y = FUDartPoint.Y + 1

            BWaistRight.X = -((dBodyWidth - 3) - BWaistDart)
            BWaistRight.Y = 0

            BWaistLeft.X = -(dBodyWidth - 3)
            BWaistLeft.Y = 0

            udtSetting.BStrapLength = LINELENGTH(BDartPoint, BStrapPt)

            ' need to find Waist Dart angle

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            Call LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Call Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + (1 / 4), BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            Call LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Call Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + (1 / 4), BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + (1 / 2), SSBottom)

            ' The BustMound line sits at -(BustMound - BraCfWidth / 2), keeping it BustMound from
            ' the shifted apex.
            dpP0.X = -(udtMeas.BustMound - (udtSetting.BraCfWidth / 2))
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound - (udtSetting.BraCfWidth / 2))
            dpP1.Y = FUDartPoint.Y - 1

            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5

            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)

            FSSBottom.X = FSSBottom.X + (3 / 8)

            dpP0.X = -(udtMeas.BustMound - (udtSetting.BraCfWidth / 2))
            dpP0.Y = FUDartPoint.Y

            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            Call LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            Call LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)
            ' find length of curve - Center Front
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            ' Length of curve
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            '   3-21
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            ' length of the cf line and two darts
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6

                ' lengthen UFShldMid and UFSSMid and LFSSMid
                Call Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Call Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                ' Shorten CFUpperMid so there will be a line
                ' between Center Front and the waist point
                Call Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight


                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)


                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

            End If


            ' Wire control points are rebuilt from the adjusted ends, 1/4 toward the other end and
            ' lowered 0.1, so the lengths measured next match the arcs drawn later.
            Call Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1


            ' These module fields are read by DrawBraLowerCupDiagonalCopy for the double lower
            ' band; this is the only place they are assigned.
            RtWireCurveLength = LENGTHOFARC(CFLowerMid, MidRtWireCurve, WaistRight)
            LtWireCurveLength = LENGTHOFARC(LFSSMid, MidLtWireCurve, WaistLeft)
            ' MidRtWireCurve and MidLtWireCurve are overwritten with plain midpoints, the latter
            ' between FSSTop and ShoulderLeft, only to add point marks; both are rebuilt as
            ' control points before the arcs below.
            Call LocateMid(CFLowerMid, WaistRight, MidRtWireCurve)
            Call AddPointBP(MidRtWireCurve)

            Call LocateMid(FSSTop, ShoulderLeft, MidLtWireCurve)
            Call AddPointBP(MidLtWireCurve)

            ' All four dart angles are taken about FUDartPoint from the final, adjusted points and
            ' kept in module fields.
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)
            ' cf dart angle CFUpperMid
            CFDartAngle = CalcAngle(FUDartPoint, CFUpperMid, CFLowerMid)
            ' ss dart angle UFSSMid
            SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)


            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' new corner lines are needed
            Call AddLineBP(CfTop, CFUpperMid)
            Call AddLineBP(CfTop, ShoulderRight)
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(CFUpperMid, FUDartPoint)
            Call AddLineBP(ShoulderLeft, FSSTop)
            Call AddLineBP(FUDartPoint, ShoulderLeft)
            Call AddLineBP(FSSTop, UFSSMid)
            Call AddLineBP(FUDartPoint, UFSSMid)


            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            Call AddLineBP(FUDartPoint, WaistRight)

            Call Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            Call AddArcBP(WaistLeft, MidLtWireCurve, LFSSMid)
            Call AddLineBP(FUDartPoint, WaistLeft)
            Call AddLineBP(LFSSMid, FUDartPoint)
            Call AddLineBP(CFLowerMid, FUDartPoint)

            Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1
            Call AddArcBP(CFLowerMid, MidRtWireCurve, WaistRight)


        Catch ex As Exception
            Dim sFunctionName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the upper cup piece from the fields a sloper routine left, requiring
    ''' ShoulderDartAngle, and sets gdNecklineElastic and gdFLTopBand. It rewrites CfTop and
    ''' CFUpperMid in place, so a second call swings them again; it has no error handler, so
    ''' exceptions reach the caller.
    ''' </summary>
    Friend Sub DrawBraUpperCupDiagonalCopy()

        ' Both lengths start at 0, so a style branch that measures only one, or a style matched by
        ' no branch, reports 0 for the rest.
        gdNecklineElastic = 0
        gdFLTopBand = 0
        LegLength = LINELENGTH(FUDartPoint, CfTop)
        Call LinePt(FUDartPoint, CfTop, LegLength, -(ShoulderDartAngle), CfTop)
        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        Call LinePt(FUDartPoint, CFUpperMid, LegLength, -(ShoulderDartAngle), CFUpperMid)


        Dim dr As Double
        ' LegLength is the swung CFUpperMid–apex distance: at 4, Round gives dr 2, MediumPoint
        ' 1.5, Point 1, DeepPoint 0.5 and StraightBand 0; any other shape leaves dr at the Double
        ' default 0.
        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)
        Select Case udtStyle.BraCupShape
            Case CupShape.Round
                dr = LegLength * (1 / 2)


            Case CupShape.MediumPoint
                dr = LegLength * (3 / 8)


            Case CupShape.Point
                dr = LegLength * (1 / 4)


            Case CupShape.DeepPoint
                dr = LegLength * (1 / 8)
            Case CupShape.StraightBand
                dr = 0

        End Select

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' new corner lines are needed
        Call AddLineBP(CFUpperMid, CfTop)

        Dim PtB As Point2d ' strap stitching reduction point

        ' PtB first only gives the direction of the apex–PtB line for the intersection with
        ' UFSSMid–CFUpperMid; it is then replaced by Locate from Int1 toward the apex with the
        ' negative BraHeight as distance.
        PtB.X = ShoulderLeft.X + udtSetting.FStrapOffset
        PtB.Y = ShoulderLeft.Y

        Call FindInt(UFSSMid, CFUpperMid, FUDartPoint, PtB, Int1)

        Call Locate(Int1, FUDartPoint, -(udtSetting.BraHeight), PtB)

        Select Case udtStyle.BraUpperCupStyle
            Case StrapStyleBra.Single
                ' Two arcs meet at PtB, from CfTop and from FSSTop, each bending through a point
                ' 1/4 from its start lowered by 1/20 = 0.05; their lengths become the neckline
                ' elastic and top band lengths.
                Call Locate(CfTop, PtB, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 20
                Call AddArcBP(CfTop, P0, PtB)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, PtB)

                Call Locate(FSSTop, PtB, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 20
                Call AddArcBP(FSSTop, P0, PtB)
                gdFLTopBand = LENGTHOFARC(FSSTop, P0, PtB)

                ' LegLength re-measures the arc stored in gdFLTopBand, and P4 is placed one third
                ' along it as a point mark.
                LegLength = LENGTHOFARC(FSSTop, P0, PtB)
                Call LocatePtArc(FSSTop, P0, PtB, LegLength / 3, P4)
                Call AddPointBP(P4)
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case StrapStyleBra.Double

                Dim btop As Double
                ' btop = StrapWidth × (1 + BraStretchReduction0): StrapWidth 0.5 and 0.2 give 0.6.
                btop = udtSetting.StrapWidth + (udtSetting.StrapWidth * udtSetting.BraStretchReduction0)

                ' P0 and P1 lie btop apart near PtB; P2 and P3 are set two strap widths from them
                ' and swung by gdRAngle, P3 is raised 1/5, and P2–P3 joins the strap ends.
                Call Locate(PtB, FUDartPoint, btop / 2, P0)
                Call LinePt(PtB, P0, btop / 2, gdRAngle, P0)
                Call Locate(P0, PtB, btop, P1)
                Call Locate(P0, P1, udtSetting.StrapWidth * 2, P2)
                Call Locate(P1, P0, udtSetting.StrapWidth * 2, P3)
                Call LinePt(P0, P2, udtSetting.StrapWidth * 2, -(gdRAngle), P2)
                Call LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)
                P3.Y = P3.Y + 1 / 5
                Call AddLineBP(P2, P3)
                'put FSSTop and ConnectP3 together
                Call Locate(CfTop, P0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(CfTop, P0, P2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, P2)
                Call Locate(FSSTop, P1, 1 / 4, P1)
                P1.Y = P1.Y - 1 / 10
                Call AddArcBP(FSSTop, P1, P3)
                gdFLTopBand = LENGTHOFARC(FSSTop, P1, P3)


            Case StrapStyleBra.Skip
                ' One arc from CfTop through PtB to FSSTop; only the neckline length is measured,
                ' so gdFLTopBand stays 0.
                Call AddArcBP(CfTop, PtB, FSSTop)
                gdNecklineElastic = LENGTHOFARC(CfTop, PtB, FSSTop)

        End Select

        Call AddLineBP(UFSSMid, FUDartPoint)

        Call AddLineBP(CFUpperMid, FUDartPoint)

        ' MidBustCurve lies dr from the apex toward CFUpperMid; DrawBraLowerCupDiagonalCopy reads
        ' it for its StraightBand label, so this routine must run first.
        Call Locate(FUDartPoint, CFUpperMid, dr, MidBustCurve)

        If udtStyle.BraCupShape = CupShape.StraightBand Then
            Call CircleMarking(MidBustCurve)
            gsPieceName = "BP"
        End If
        Call LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P1)
        Call AddLineBP(UFSSMid, FSSTop)

        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = UFSSMid.Y + 1
        ' gsPieceName is shared; it ends as "Upper Cup" unless the mastectomy branch replaces it.
        gsPieceName = "Upper Cup"

        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

        ' Mastectomy pocket on layer 103: an arc from the midpoint of FSSTop–UFSSMid to a point
        ' 1/4 from CfTop toward CFUpperMid, bulged 3/10 upward, plus the bust curve and notch
        ' markings, a label 1 left and 3 above the apex, and AlignPieces on that layer.
        If udtStyle.Mastectomy = True Then
            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            Call LocateMid(FSSTop, UFSSMid, P0)
            Call Locate(CfTop, CFUpperMid, 1 / 4, P1)
            Call LocateMid(P0, P1, P2)
            P2.Y = P2.Y + 3 / 10
            Call AddArcBP(P0, P2, P1)
            Call AddLineBP(CFUpperMid, P1)
            Call Locate(FUDartPoint, CFUpperMid, dr, MidBustCurve)
            Call AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)
            If udtStyle.BraCupShape = CupShape.StraightBand Then
                Call CircleMarking(MidBustCurve)
            End If
            Call CircleMarking(CFUpperMid)
            Call LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P1)
            Call CircleMarking(P1)
            Call AddLineBP(UFSSMid, P0)
            Call FilledCircleMarking(UFSSMid)
            Call DrawMarkings(UFSSMid, CFUpperMid)


            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y + 3
            gsPieceName = "Mastectomy Pocket"
            Call DrawText(dpP0, 103)

            dpP0.X = UFSSMid.X
            dpP0.Y = CFUpperMid.Y
            Call AlignPieces(103, UFSSMid, CFUpperMid, dpP0, CFUpperMid)

        End If

    End Sub

    ''' <summary>
    ''' Draws the lower cup piece on layer 102 from fields a sloper routine left, swinging
    ''' CFLowerMid in place by the waist dart with the same sign test as
    ''' VerticalBraSloperHorizontal; it has no error handler.
    ''' </summary>
    Friend Sub DrawBraLowerCupDiagonalCopy()
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)

        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        ' A trial swing by -WaistDartAngle into P0 decides the sign: if P0 ends above the apex the
        ' opposite sign is used.
        Call LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle), P0)
        If P0.Y > FUDartPoint.Y Then
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle), CFLowerMid)
        End If

        ' dr uses LegLength measured before CFLowerMid was swung; the StraightBand case labels
        ' "BP" at MidBustCurve, which only DrawBraUpperCupDiagonalCopy assigns.
        Dim dr As Double
        ' find radius of bust area
        Select Case udtStyle.BraCupShape
            Case CupShape.Round
                dr = LegLength * (1 / 2)


            Case CupShape.MediumPoint
                dr = LegLength * (3 / 8)


            Case CupShape.Point
                dr = LegLength * (1 / 4)


            Case CupShape.DeepPoint
                dr = LegLength * (1 / 8)

            Case CupShape.StraightBand
                dr = 0
                Call CircleMarking(FUDartPoint)
                gsPieceName = "BP"
                Call AddTextBP(MidBustCurve, gsPieceName)

        End Select

        Call Locate(FUDartPoint, CFLowerMid, dr, MidRtBustCurve)

        Call AddLineBP(LFSSMid, FUDartPoint)

        Call AddLineBP(CFLowerMid, FUDartPoint)

        ' The lower edge is one arc with WaistLeft as its middle point; its length is re-measured
        ' from the other end, and P4 is marked one third along it.
        Call AddArcBP(LFSSMid, WaistLeft, CFLowerMid)
        LegLength = LENGTHOFARC(CFLowerMid, WaistLeft, LFSSMid)
        Call LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, LegLength / 3, P4)
        Call AddPointBP(P4)


        ' A single band takes the arc's midpoint; a double band uses LtWireCurveLength and
        ' RtWireCurveLength, which hold 0 until VerticalBraSloperDiagonal has run, both calls
        ' writing dpP0.
        If udtStyle.BraLowerBand = BandStyleBra.Single Then
            Call LocateMidArc(LFSSMid, WaistLeft, CFLowerMid, dpP0)
        ElseIf udtStyle.BraLowerBand = BandStyleBra.Double Then
            Call LocatePtArc(UFSSMid, WaistLeft, CFLowerMid, LtWireCurveLength / 2, dpP0)
            Call LocatePtArc(CFLowerMid, WaistLeft, UFSSMid, RtWireCurveLength / 2, dpP0)

        End If

        ' MidRtBustCurve, dr from the apex toward the swung CFLowerMid, is the middle point of the
        ' arc on which P1 is placed 2 along from LFSSMid.
        Call LocatePtArc(LFSSMid, MidRtBustCurve, CFLowerMid, 2, P1)

        dpP0.X = FUDartPoint.X - 2
        dpP0.Y = FUDartPoint.Y - 2
        gsPieceName = "Lower Bra Cup"
        ' Mastectomy labels sit 2 left of the apex at 2.25 and 2.375 below it, so the two text
        ' lines are 0.125 apart.
        If udtStyle.Mastectomy = True Then
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2.25
            gsPieceName = "Lower Mastectomy Pocket"
            Call AddTextBP(dpP0, gsPieceName)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2.375
            gsPieceName = "Cut Four"
            Call AddTextBP(dpP0, gsPieceName)

        End If

        dpP0.X = LFSSMid.X
        dpP0.Y = CFLowerMid.Y

    End Sub

End Module
