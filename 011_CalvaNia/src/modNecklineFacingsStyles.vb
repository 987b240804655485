' Turns body measurements and style settings into facing pattern pieces for sheath, dress, halter,
' tie-top, off-shoulder, strapless, strapped and sari styles, drawing each outline as lines and
' arcs through AddLineBP and AddArcBP. A typical front routine fetches chest, waist and hip
' values, derives neck, shoulder, armhole and side points, then draws and labels the piece and
' adds seams when SeamAll is positive; many then call a matching back routine. The Private point
' and length fields are scratch state shared by every routine, so a routine reads whatever the
' previous one left unless it assigns the field first. Globals such as gdFSideseamLength,
' gdBackXOffset, gdpFNeckPt and gdpFShldPt carry results between the front and back halves, which
' makes the front-then-back call order significant. Points on one side have negative X and are
' copied to the other side by negating X.
Option Strict Off
Option Explicit On

Module modNecklineFacingsStyles
    ''' <summary>
    ''' Nothing resets these fields between calls, so a field read before it is assigned in a
    ''' routine holds the last value any routine in this module gave it.
    ''' </summary>
    Private colLayerColor As System.Drawing.Color
    Private FLDartPoint As Point2d
    Private RFSideWaist As Point2d
    Private CfHem As Point2d
    ''' <summary>
    ''' Written by the strapless front routines as the length from FArmDepth to the side-seam point
    ''' found by FindInt. It is then passed by value to the strapless back routines, where a
    ''' parameter of the same name hides this field.
    ''' </summary>
    Private dFacingWidth As Double
    ''' <summary>
    ''' Filled, with the other three fin lengths, by GetSkirtFinLength;
    ''' StraplessSheathFacingBackClosure replaces all four with RaiseWaist when ULength is 3.
    ''' </summary>
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    ''' <summary>
    ''' Set from GetContourDist; half of it offsets the side contour points from TopBod and the
    ''' lower contour points from FUDartPoint, so a value of 2 puts each 1 unit out.
    ''' </summary>
    Private ContourDist As Double
    Private RDartPt As Point2d
    Private LDartPt As Point2d
    Private WaistRightDart As Point2d
    Private WaistLeftDart As Point2d
    ''' <summary>
    ''' Per-dart waist width with a 0.25 floor; it is only assigned when NumFTorsoDarts is 1 or 2,
    ''' so any other count keeps the previous value when the dart legs are placed.
    ''' </summary>
    Private FWDart As Double
    Private MidShlth As Point2d
    Private TopNt As Point2d
    Private BotNt As Point2d
    Private BLDartPoint As Point2d
    Private XOffset As Double
    ''' <summary>
    ''' Length of the side seam from the turned FArmDepth to FSideWaist; the strapless fronts pass
    ''' it to the back routines so BArmDepth is placed the same distance from BSideWaist.
    ''' </summary>
    Private FSideLength As Double
    Private CfNeckPt As Point2d
    Private CenterContourAngle As Double
    Private TopLDart As Point2d
    Private TopRDart As Point2d
    Private BotLDart As Point2d
    Private BotRDart As Point2d
    Private TopBod As Point2d
    Private RContour As Point2d
    Private LContour As Point2d
    Private BLContour As Point2d
    Private BRContour As Point2d
    Private CTContour As Point2d
    Private CBContour As Point2d
    Private BArmDepth As Point2d
    Private BUDartPoint As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private UArmMid As Point2d
    Private LArmMid As Point2d
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    ''' <summary>
    ''' Angle from CalcAngle over FUDartPoint, SideTop and SideBottom, used with LinePt to turn
    ''' points about FUDartPoint. Some routines set it to 0, and StrappedSheathFacingFront passes it
    ''' on without assigning it.
    ''' </summary>
    Private SideDartAngle As Double
    Private BackFinLength As Double
    Private BWDart As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    Private BChest As Double
    ''' <summary>
    ''' Recomputed by most routines as two thirds of udtMeas.Cf (15 gives 10); some routines lower
    ''' it further, and the strapped routines use half of udtMeas.Cb instead.
    ''' </summary>
    Private Depth As Double
    Private FWaist As Double
    Private FUDartPoint As Point2d
    ''' <summary>
    ''' Scratch distance: mostly the current distance of a point from FUDartPoint just before LinePt
    ''' turns it, but also an arc length and a dart-leg length in some routines.
    ''' </summary>
    Private LegLength As Double
    Private Int1 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    ''' <summary>
    ''' Y of the lower facing edge; negative values lie below the waist line at Y=0 (FinLength 10
    ''' gives -10), while in several routines closures 0 and 5 place it FacingWidth below FArmDepth
    ''' instead.
    ''' </summary>
    Private FrontFinLength As Double
    Private FHip As Double
    Private BHip As Double
    Private FArmDepth As Point2d
    ''' <summary>
    ''' Filled by BustCupAdjustment and usually added twice to Y values near the bust, so 0.5 raises
    ''' a point by 1; routines that don't call BustCupAdjustment pass on whatever value the field
    ''' holds.
    ''' </summary>
    Private BustAdj As Double
    Private BWaist As Double
    ''' <summary>
    ''' Set to SeamAll by several back routines and by GetHemAllowance in
    ''' StraplessSheathFacingBackClosure; hem seam segments drop FrontFinLength or BackFinLength by
    ''' this amount.
    ''' </summary>
    Private HemAllowance As Double
    Private FExtension As Double
    Private BExtension As Double
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private RMidSidePt As Point2d
    ''' <summary>
    ''' Status returned by FindArcInt in SheathMockWrapFrontFacing.
    ''' </summary>
    Private lReturnVal As Long
    Private LNeckPt As Point2d ' for backneckline adj
    Private iLayerNum As Integer

    '***************************************************************
    'Create Neck Wrap or Neck Tie Front Facing
    '***************************************************************
    Friend Sub SheathMockWrapFrontFacing()
        ' Draws the wrap front facing as two mirrored neck arcs meeting at Int1, each with a
        ' shoulder line FacingWidth long, closed by two lower arcs meeting FacingWidth below Int1,
        ' then draws the back through BackNecklineFacings. An exception raised anywhere inside,
        ' including inside BackNecklineFacings, is caught below and reported under this method's
        ' name.
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            'set body side to front
            giFBodySide = 0
            'create the neckline
            CalcNeckline()
            'calculate neck and shoulder points
            CalcNeckShoulderPoints(BustAdj)
            ' gdpFNeckPt and gdpFShldPt are read straight after CalcNeckline and
            ' CalcNeckShoulderPoints, so those calls must come first; copying X and Y into module
            ' fields leaves the globals untouched when NeckPt and CfNeckPt are negated further
            ' down.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' LNeckPt keeps the unmirrored neck point; NeckPt is negated later for the second arc,
            ' while FindArcInt and LENGTHOFARC need this side's value.
            LNeckPt.X = NeckPt.X
            LNeckPt.Y = NeckPt.Y
            'set the neckline adjust
            Locate(NeckPt, ShoulderPt, 0.25, CfNeckPt)
            LinePt(NeckPt, CfNeckPt, 0.25, gdRAngle, CfNeckPt)
            ' Both come from the globals with X negated, so they sit on the opposite side of X=0
            ' from gdpFArmDepth and gdpFSideWaist; only their midpoint, RMidSidePt, is used below.
            FArmDepth.X = -gdpFArmDepth.X
            FArmDepth.Y = gdpFArmDepth.Y
            FSideWaist.X = -gdpFSideWaist.X
            FSideWaist.Y = gdpFSideWaist.Y
            ' WaistFit 2 swaps FSideWaist for the point straight below FArmDepth at Y=0, so
            ' FArmDepth (7, 9) gives RMidSidePt (7, 4.5); other fits take the midpoint of
            ' FSideWaist and FArmDepth.
            Select Case udtStyle.WaistFit
                Case 2 ' a - line
                    dpP0.X = FArmDepth.X
                    dpP0.Y = 0
                    LocateMid(dpP0, FArmDepth, RMidSidePt)
                Case Else ' fitted, shaped
                    LocateMid(FSideWaist, FArmDepth, RMidSidePt)
            End Select
            ' A vertical segment at X=0 from Y=20 to Y=-20; FindArcInt crosses it with the arc
            ' through LNeckPt, CfNeckPt and RMidSidePt and writes the crossing to Int1, which ends
            ' both neck arcs.
            dpP1.X = 0
            dpP1.Y = 20
            dpP2.X = 0
            dpP2.Y = -20
            'need to adjust the length of the front neck facing for
            ' the back facing
            FindArcInt(dpP1, dpP2, LNeckPt, CfNeckPt, RMidSidePt, Int1, dpP0, lReturnVal)
            ' LegLength is reused here for the arc length from LNeckPt through CfNeckPt to Int1.
            LegLength = LENGTHOFARC(LNeckPt, CfNeckPt, Int1)

            ' Locate with FacingWidth on the neck–shoulder line gives the end of this side's
            ' shoulder line and the start of its lower arc.
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, P0)
            AddLineBP(NeckPt, P0)
            AddArcBP(NeckPt, CfNeckPt, Int1)
            ' Negating X mirrors the neck point and the arc's middle point for the second side;
            ' Int1 is left as is, so both neck arcs end at the same point, and P1 copies P0 with X
            ' negated.
            CfNeckPt.X = -CfNeckPt.X
            NeckPt.X = -NeckPt.X
            P1.X = -P0.X
            P1.Y = P0.Y
            AddLineBP(NeckPt, P1)
            AddArcBP(NeckPt, CfNeckPt, Int1)
            ' P2 sits FacingWidth below Int1, e.g. Int1 (0, 12) with FacingWidth 2.5 gives (0,
            ' 9.5); each lower arc bends through a point 0.1 across and 0.25 below its shoulder
            ' end.
            P2.X = Int1.X
            P2.Y = Int1.Y - udtSetting.FacingWidth
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y - 0.25
            AddArcBP(P0, dpP0, P2)

            ' The across offset is -0.1 here because P1 is on the negated side, mirroring the +0.1
            ' used for P0.
            dpP0.X = P1.X - 0.1
            dpP0.Y = P1.Y - 0.25
            AddArcBP(P1, dpP0, P2)
            '::: label the block
            gsPieceName = "Facing Front"
            ' The label goes 0.5 left of and 0.25 above Int1, on the same number 129 that AddSeams
            ' receives.
            dpP0.X = Int1.X - 0.5
            dpP0.Y = Int1.Y + 0.25
            DrawText(dpP0, 129)
            ' Seams are only added when SeamAll is positive; zero or a negative setting leaves the
            ' piece as a bare outline.
            If udtSetting.SeamAll > 0 Then
                AddSeams(129, colFacingFront, True)
            End If
            ' The back facing is drawn after the front is finished, still inside this Try.
            BackNecklineFacings()
        Catch ex As Exception
            ' Exceptions go to GeneralError and are not rethrown, so lines already added stay in
            ' the drawing and the remaining steps, including the back facing, are skipped.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Sheath and Dress Mock Wrap Front Facing
    '***************************************************************
    Friend Sub SheathWrapDressFacingFront()
        Dim FrontCaTd As Double
        ' Builds the wrap dress front facing: a curved front edge from the narrowed neck point to
        ' RFSideWaist on the far side, an inner edge FacingWidth inside it ending in a straight
        ' line down to the hem, a hem shaped by HemShape, and then the back through
        ' BackNecklineFacings. FArmDepth, FSideWaist and gdFSideseamLength are computed here from
        ' the chest and hip values, not taken from the globals.
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: chest, waist, hip measurements
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            '::: the side front waist is at 0,0
            FrontFinLength = -udtSetting.FinLength
            ' Worked example: Cf 15 gives Depth 10; with Cb 16, FrontCaTd is 10 + 1 - 8 = 3, so
            ' Depth becomes 10 - (3 - 0.375) = 7.375, the Y used for the chest end of the side
            ' line.
            Depth = udtMeas.Cf / 3 * 2
            FrontCaTd = Depth + 1 - udtMeas.Cb / 2

            Depth = Depth - (FrontCaTd - 0.375)
            SideDartAngle = 0

            '::: center front neckpoint
            dpP0.X = -FChest
            ' FArmDepth is placed by Locate Armdrop along the line from (-FChest, Depth) to
            ' (-FHip, FrontFinLength), then raised 0.5.
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            '::: the side front waist is at 0,0
            FSideWaist.X = -(FHip - 0.75)
            ' FSideWaist sits on the waist line Y=0, 0.75 inside the hip: FHip 10 gives X -9.25.
            FSideWaist.Y = 0
            ' gdFSideseamLength is global; back routines in this module such as
            ' SundressSheathFacingBack and TieTopFacingBack use it to place BArmDepth, so it has
            ' to be set before they run.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            'calc the neckline
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Shoulder Line/Arc
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            ' With a positive ShoulderLength the shoulder point is first raised 0.25; Locate then
            ' works with the negated ShoulderLength and writes back into ShoulderPt, and gdFShLth
            ' records the resulting neck-to-shoulder length.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' UArmMid is 0.125 right of and 0.75 below the shoulder point, and ArmscyeTop's X is
            ' derived from it.
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            '::: chest level and chest depth
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop.Y is halfway between the shoulder and FArmDepth plus FChestLevel:
            ' shoulder Y 16 and arm depth Y 8 give 12 + FChestLevel.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 +
                 udtSetting.FChestLevel

            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            ' NeckPt is moved by NeckWidth first; the next Locate measures FacingWidth from this
            ' new NeckPt, so swapping the two calls would change where ShoulderPt ends up.
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth,
                    NeckPt)

            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth,
                ShoulderPt)

            ' DrawFrontShoulderLine takes the narrowed neck point and the FacingWidth shoulder
            ' point and receives ShoulderRight and ShoulderLeft.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' RFSideWaist mirrors FSideWaist across X=0 and comes 1 inward: FSideWaist.X -9.25
            ' gives 8.25.
            RFSideWaist.X = -FSideWaist.X - 1
            RFSideWaist.Y = FSideWaist.Y
            ' Only CfHem's Y is read before CfHem is reassigned below, so this first X of 0 is
            ' never drawn.
            CfHem.X = 0

            CfHem.Y = FrontFinLength
            ' Middle point of the front edge arc: 1 + FNeckWidth across and half of Cf plus
            ' FNeckHeight up, e.g. Cf 15 and FNeckHeight 1 give Y 8.5.
            dpP0.X = 1 + udtSetting.FNeckWidth
            dpP0.Y = udtMeas.Cf / 2 + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)

            ' The inner edge starts from a point LocatePtArc finds FacingWidth along the front arc
            ' from RFSideWaist, moved FacingWidth off it by LinePt with -gdRAngle; the shoulder
            ' end is offset the same way, and an arc through that shoulder offset joins them to
            ' ShoulderPt.
            LocatePtArc(RFSideWaist, dpP0, NeckPt, udtSetting.FacingWidth, P0)
            LinePt(P0, RFSideWaist, udtSetting.FacingWidth, -gdRAngle, P0)
            LinePt(ShoulderPt, NeckPt, udtSetting.FacingWidth, -gdRAngle, P1)
            AddArcBP(P0, P1, ShoulderPt)

            ' From the inner edge start a straight line runs down to the hem Y, which is still
            ' FrontFinLength at this point.
            dpP0.X = P0.X
            dpP0.Y = CfHem.Y
            AddLineBP(P0, dpP0)

            ' CfHem now takes RFSideWaist.X, so the far side edge drops straight down from
            ' RFSideWaist to the hem.
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength

            ' HemShape 6 curves from RFSideWaist to (-3, FrontFinLength). With KneeDepth 22, a
            ' FinLength of 10 is under half of it (11), so the curve bends through (-2.75,
            ' FrontFinLength); longer lengths bend through a point 0.25 below RFSideWaist.
            Select Case udtStyle.HemShape
                Case 6
                    If Math.Abs(FrontFinLength) < udtSetting.KneeDepth / 2 Then
                        P0.X = -2.75
                        P0.Y = FrontFinLength
                    Else
                        P0.X = RFSideWaist.X
                        P0.Y = RFSideWaist.Y - 0.25
                    End If
                    P1.X = -3
                    P1.Y = FrontFinLength
                    AddArcBP(RFSideWaist, P0, P1)
                ' Other hem shapes draw the straight side from RFSideWaist to CfHem, then a hem
                ' line from below the inner edge start across to CfHem.
                Case Else
                    AddLineBP(RFSideWaist, CfHem)
                    dpP0.X = P0.X
                    dpP0.Y = CfHem.Y
                    AddLineBP(dpP0, CfHem)
            End Select

            If udtSetting.SeamAll > 0 Then
                AddSeams(129, colFacingFront, True)
            End If

            ' The label is placed from P0, which HemShape 6 has overwritten with the hem curve
            ' point, so the label moves with the hem choice.
            dpP0.X = P0.X + 0.5
            dpP0.Y = P0.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            ' BackNecklineFacings runs last, inside this Try.
            BackNecklineFacings()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Sheath and Dress Mock Criss Cross Front Facing
    '***************************************************************
    Friend Sub SheathCrissCrossFacingFront()
        ' Draws the criss-cross front facing. On the first side, FArmDepth, ShoulderPt and NeckPt
        ' are turned about FUDartPoint by SideDartAngle and a FacingWidth shoulder line is drawn;
        ' then the side points are negated and turned by twice the angle. A neck arc runs from the
        ' first side's NeckPt across to the far FArmDepth, with an inner arc FacingWidth in from
        ' it. No back piece is drawn here.
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            'set body side to front
            giFBodySide = 0

            ' GetFrontDartPoint runs before BustCupAdjustment and CalcSheathSideBustDart, so
            ' FUDartPoint is in place when CalcAngle measures the dart.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: Chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            ' CalcSheathSideBustDart receives SideTop, SideBottom, FSideWaist, FArmDepth and the
            ' dart points; CalcAngle then turns the SideTop–SideBottom spread, seen from
            ' FUDartPoint, into SideDartAngle.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' FArmDepth rises by twice BustAdj after CalcSheathSideBustDart has set it, so BustAdj
            ' 0.5 raises it by 1.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If (udtStyle.WaistFit = 2) Then ' a-line, princess, dress
                FSideWaist.X = SideBottom.X
            End If
            GetExtensions(FExtension, BExtension)

            '::: create the neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Shoulder Line/Arc
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            ' The shoulder adjustment runs before the turn, so the turned ShoulderPt includes it.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' Each of the three points is replaced by LinePt from FUDartPoint with its own current
            ' distance from FUDartPoint and SideDartAngle; each LegLength is taken just before its
            ' own LinePt, so no point's result depends on another's.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)
            '::: shoulder facing
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            ' ShoulderRight is FacingWidth from the turned NeckPt along the turned shoulder line;
            ' the first side keeps only this short shoulder line.
            AddLineBP(NeckPt, ShoulderRight)
            '***************************************************************
            'RIGHT SIDE
            '***************************************************************

            giFBodySide = 1
            '::: make the -one point
            'RIGHT
            FArmDepth.X = -FArmDepth.X
            ' Only FArmDepth, FSideWaist and FUDartPoint are negated; NeckPt and ShoulderRight
            ' keep the first side's X, so the arcs below cross X=0. FArmDepth is negated after its
            ' first turn, and the doubled turn below is applied on top of that.
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X

            '::: find the arc intersections for the top and bottom bodice
            LocateMid(FArmDepth, FSideWaist, P0)
            ' The far FArmDepth and the midpoint of FArmDepth and FSideWaist are both turned about
            ' the negated FUDartPoint by twice SideDartAngle.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, P0)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1)

            ' Locate with P1, FArmDepth and 1 rewrites FArmDepth before the neck arc is drawn;
            ' DressCrissCrossFacingFront has no such step, so its arc ends at the turned point
            ' itself.
            Locate(P1, FArmDepth, 1, FArmDepth)
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y
            AddArcBP(NeckPt, dpP0, FArmDepth)
            ' The inner edge uses a point FacingWidth from FArmDepth toward the turned midpoint,
            ' joined to FArmDepth by a short line and to ShoulderRight by an arc bending through a
            ' point 0.25 to its left.
            Locate(FArmDepth, P1, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)
            '::: label the block
            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            ' Garment type 5 gets no seams here even with a positive SeamAll.
            If giGarmentType <> 5 Then
                If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Dress Mock Criss Cross Front Facing
    '***************************************************************

    Friend Sub DressCrissCrossFacingFront()
        ' Same criss-cross facing as SheathCrissCrossFacingFront, but without the WaistFit 2 side
        ' change, without the ShoulderLength adjustment, and without moving the far FArmDepth by 1
        ' before the neck arc.
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            ' giFBodySide is 0 for the first side and is switched to 1 before the negated points
            ' are drawn.
            giFBodySide = 0
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: Chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Twice BustAdj is added after CalcSheathSideBustDart has set FArmDepth, so the rise
            ' is not lost to that call.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            GetExtensions(FExtension, BExtension)


            '::: create the neckline

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Same turn about FUDartPoint as the sheath version; ShoulderPt here is the unadjusted
            ' copy of gdpFShldPt.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)
            '::: shoulder facing
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)

            '***************************************************************
            'RIGHT SIDE
            '***************************************************************

            giFBodySide = 1
            '::: make the -one point
            'RIGHT
            FArmDepth.X = -FArmDepth.X
            ' After negation only these three points are on the far side; NeckPt and ShoulderRight
            ' stay put, so the neck arc crosses X=0.
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X

            '::: find the arc intersections for the top and bottom bodice
            LocateMid(FArmDepth, FSideWaist, P0)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            ' Twice SideDartAngle is applied to the far side, as in the sheath version.
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, P0)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1)

            ' With no extra Locate, the neck arc ends exactly at the doubly turned FArmDepth.
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y
            AddArcBP(NeckPt, dpP0, FArmDepth)
            Locate(FArmDepth, P1, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)
            '::: label the block
            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            ' As in the sheath version, garment type 5 skips seams.
            If giGarmentType <> 5 Then
                If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Sheath and Dress Mock Criss Cross with No Darts Front Facing
    '***************************************************************

    Friend Sub SheathCrissCrossNoDartsFacingFront()
        ' Criss-cross facing with no dart turn: SideDartAngle is 0, FArmDepth comes from the
        ' chest-to-hip line, NeckPt and ShoulderPt come from CalcFrontShoulderPt, and the far-side
        ' neck arc length is stored in gdFNeckLength.
        Dim CaTd As Double
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            'Set Body Side to front
            giFBodySide = 0
            'Sketch Side
            GetLayer(iLayerNum, colLayerColor, 1)

            ' GetSkirtFinLength supplies FrontFinLength, used below as the lower end of the
            ' chest-to-hip line.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                      SideBackFinLength)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: get dart point, set to left chest
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2

            ' Same depth adjustment as the wrap dress: Cf 15 and Cb 16 give CaTd 3 and Depth
            ' 7.375.
            CaTd = Depth + 1 - udtMeas.Cb / 2

            Depth = Depth - (CaTd - 0.375)

            ' FArmDepth and FSideWaist from CalcSheathSideBustDart are both replaced below, and
            ' SideDartAngle is forced to 0, so no turning happens.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = 0
            '::: center front neckpoint
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' FArmDepth is placed Armdrop along the line from (-FChest, Depth) to (-FHip,
            ' FrontFinLength), as in the wrap dress.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' WaistFit 2 puts the side waist straight below FArmDepth; other fits use 0.75 inside
            ' the hip.
            If (udtStyle.WaistFit = 2) Then ' a-line, princess, dress
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If

            FArmDepth.Y = FArmDepth.Y + 0.5
            FSideWaist.Y = 0

            GetExtensions(FExtension, BExtension)

            '::: create the neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' CalcFrontShoulderPt and CalcFrontArmhole receive NeckPt, ShoulderPt and the armhole
            ' points; the neck and shoulder values are not copied from the gdpF globals in this
            ' routine.
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' ShoulderRight is FacingWidth from NeckPt along the shoulder line.
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)

            AddLineBP(NeckPt, ShoulderRight)

            '***************************************************************
            'RIGHT SIDE
            '***************************************************************
            giFBodySide = 1
            '::: make the -one point
            'RIGHT
            ArmscyeTop.X = -ArmscyeTop.X
            ' FArmDepth and FSideWaist are the negated points the lines below use; NeckPt and
            ' ShoulderRight are not negated, so the neck arc crosses X=0.
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)
            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)
            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -FUDartPoint.X
            UArmMid.X = -UArmMid.X
            LArmMid.X = -LArmMid.X

            ' The neck arc bends through a point 0.25 left of and 0.05 above FArmDepth; its length
            ' is kept in the global gdFNeckLength.
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, FArmDepth)
            ' The inner edge runs FacingWidth from FArmDepth toward FSideWaist and arcs back to
            ' ShoulderRight.
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)
            ' ***********************************************************
            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)

            If giGarmentType <> 5 Then
                If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Dress Mock Criss Cross with No Darts Front Facing
    '***************************************************************

    Friend Sub DressCrissCrossNoDartsFacingFront()
        ' Dress criss-cross facing without a drawn dart: points come from the gdpF globals and
        ' CalcUpperFrontDarts, and the far FArmDepth is put halfway along the side seam using
        ' gdFSideseamLength from an earlier routine.
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            'Set Body Side to front
            giFBodySide = 0

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: Chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' SideDartAngle is computed here and handed to CalcUpperFrontDarts rather than used
            ' with LinePt.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If (udtStyle.WaistFit = 2) Then ' a-line, princess, dress
                FSideWaist.X = FArmDepth.X
            End If

            GetExtensions(FExtension, BExtension)

            '::: create the neckline

            CalcNeckline()

            ' Only CalcNeckline runs here, not CalcNeckShoulderPoints, so gdpFNeckPt and
            ' gdpFShldPt hold whatever CalcNeckline or an earlier routine left in them.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Shoulder Line/Arc
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            '::: chest level and chest depth
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' Worked example: Cf 15 gives Depth 10, so the base is (15 - 10) / 2 + 10 = 12.5;
            ' FChestLevel is then added, Armdrop taken off and twice BustAdj added.
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + BustAdj * 2

            ' CalcUpperFrontDarts gets the neck, shoulder, dart and armhole points with
            ' SideDartAngle; ShoulderRight is replaced by the Locate below, so whatever it
            ' received there is not drawn.
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UArmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight,
                      ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)

            AddLineBP(NeckPt, ShoulderRight)
            ' The WaistFit 2 side change is applied again after CalcUpperFrontDarts, which was
            ' handed FArmDepth.
            If (udtStyle.WaistFit = 2) Then ' a-line, princess, dress
                FSideWaist.X = FArmDepth.X
            End If

            '***************************************************************
            'RIGHT SIDE
            '***************************************************************

            giFBodySide = 1
            '::: make the -one point
            'RIGHT
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)
            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)
            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -FUDartPoint.X
            UArmMid.X = -UArmMid.X
            LArmMid.X = -LArmMid.X

            ' The far FArmDepth is put gdFSideseamLength / 2 from FSideWaist, e.g. 8 gives 4; this
            ' global is not set in this routine, so the result depends on an earlier routine.
            Locate(FSideWaist, FArmDepth, gdFSideseamLength / 2, FArmDepth)

            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)
            ' ***********************************************************
            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            ' Garment type 5 skips seams here too.
            If giGarmentType <> 5 Then

                If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Sundress Front Facing(rev 13)
    '***************************************************************
    Friend Sub SundressSheathFacingFront()
        '10/23/06
        '::: create the bust cup adjustment
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' Draws the sundress front facing: a neckline from CfNeckPt to FArmDepth shaped by
        ' FNeckline 3 or 22, a side edge FacingWidth deep and a lower edge chosen by UClosure,
        ' then calls SundressSheathFacingBack before labelling the front. There is no Try here, so
        ' any exception leaves this routine for its caller.
        BustCupAdjustment(BustAdj)
        '::: Chest waist hip measurements
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2
        ' FChest is cut by 0.5 before FArmDepth is placed at (-FChest, Depth) and CfNeckPt 1 above
        ' Depth on X=0: FChest 9 and Depth 10 give (-8.5, 10) and (0, 11).
        FChest = FChest - 0.5

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        CfNeckPt.X = 0
        CfNeckPt.Y = Depth + 1

        ' CalcSheathSideBustDart receives FArmDepth; the V neck branch sets FArmDepth back to
        ' (-FChest, Depth) afterwards, while the off-shoulder branch draws with the value this
        ' call leaves.
        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

        ' Any FNeckline other than 3 or 22 is changed to 3 in udtStyle itself, so the change
        ' outlasts this routine and the neckline Select below only ever meets 3 or 22.
        If (udtStyle.FNeckline <> 3) Then
            If (udtStyle.FNeckline <> 22) Then
                udtStyle.FNeckline = 3 ' v neck
            End If
        End If

        ' UClosure 0 or 5 ends the facing FacingWidth below FArmDepth; any other closure runs it
        ' down to -FinLength.
        Select Case udtStyle.UClosure
            Case 0, 5
                FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
            Case Else
                FrontFinLength = -udtSetting.FinLength
        End Select

        GetExtensions(FExtension, BExtension)

        ' DrawAlternateCenterFront is called before GetLayer with 13 and is given its own layer
        ' number and colour.
        DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 129, colFacingFront)

        GetLayer(iLayerNum, colLayerColor, 13)

        Select Case udtStyle.FNeckline
            Case 22 ' off shoulder
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                AddArcBP(CfNeckPt, dpP1, FArmDepth)
            Case 3 ' v neck
                ' The V runs from CfNeckPt to a point 1 left of the dart point and 3 above Depth,
                ' then down to FArmDepth.
                dpP1.X = FUDartPoint.X - 1
                dpP1.Y = Depth + 3
                AddLineBP(CfNeckPt, dpP1)
                dpP1.X = FUDartPoint.X - 1
                dpP1.Y = Depth + 3
                FArmDepth.X = -FChest
                FArmDepth.Y = Depth
                AddLineBP(dpP1, FArmDepth)
        End Select

        ' FSideWaist here is the bottom of the side edge, FacingWidth under FArmDepth, not a waist
        ' point.
        FSideWaist.X = FArmDepth.X
        FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(FArmDepth, FSideWaist)
        Select Case udtStyle.UClosure
            Case 0, 5
                ' For closures 0 and 5 the bottom edge runs across to X=0.
                dpP1.X = 0
                dpP1.Y = FSideWaist.Y
                AddLineBP(FSideWaist, dpP1)
            Case Else
                ' Other closures add a strip FacingWidth wide beside X=0: its inner side from the
                ' facing bottom down to FrontFinLength, a line from FSideWaist over to it, and a
                ' hem from X=0 to -FacingWidth.
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FArmDepth.Y - udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FSideWaist.Y
                AddLineBP(FSideWaist, dpP1)

                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
        End Select


        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

        ' The back facing is drawn before the front label; SundressSheathFacingBack recomputes
        ' Depth with the same formula, so the label position below is unaffected.
        SundressSheathFacingBack()

        '::: label the block
        dpP0.X = -4
        dpP0.Y = Depth - 1
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
    End Sub
    '*******************************************************************************
    Friend Sub SundressSheathFacingBack()
        ' Draws the back facing shared by the sundress and halter fronts: a top edge from
        ' BArmDepth to X=-gdBodyWidth, a side drop of FacingWidth and a bottom edge chosen by
        ' BClosure. This local FSideWaist hides the module field, so the front's FSideWaist is
        ' untouched, and there is no Try, so errors go to the caller's handler.
        Dim FSideWaist As Point2d
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2
        '******************************************************************************************************************************************************************************************************************
        'BACK
        '******************************************************************************************************************************************************************************************************************
        dpP0.X = -(gdBodyWidth - (BChest - 0.5))
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0
        Locate(dpP1, dpP0, gdFSideseamLength, BArmDepth)

        '::: center back point
        FSideWaist.X = -gdBodyWidth
        FSideWaist.Y = BArmDepth.Y

        ' BClosure 3 runs the back down to -FinLength; any other closure stops FacingWidth below
        ' BArmDepth.
        Select Case udtStyle.BClosure

            Case 3
                BackFinLength = -udtSetting.FinLength
            Case Else
                BackFinLength = FSideWaist.Y - udtSetting.FacingWidth
        End Select

        ' HemAllowance takes SeamAll here and keeps it afterwards as a module field.
        HemAllowance = udtSetting.SeamAll

        GetExtensions(FExtension, BExtension)

        DrawAlternateCenterBack(FSideWaist, BackFinLength, BExtension, 139, colFacingBack)

        GetLayer(iLayerNum, colLayerColor, 15)
        ' BSideWaist is the foot of the side edge, FacingWidth below BArmDepth.
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(BArmDepth, BSideWaist)

        Select Case udtStyle.BClosure

            ' BClosure 3 adds a FacingWidth strip inside X=-gdBodyWidth down to BackFinLength,
            ' with a hem across its bottom.
            Case 3
                dpP1.X = -gdBodyWidth
                dpP1.Y = BArmDepth.Y
                AddLineBP(BArmDepth, dpP1)
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)

                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)

            Case Else

                ' Other closures close the piece with a top line and a bottom line FacingWidth
                ' lower.
                dpP1.X = -gdBodyWidth
                dpP1.Y = BArmDepth.Y
                AddLineBP(BArmDepth, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = FSideWaist.Y - udtSetting.FacingWidth
                dpP1.X = BSideWaist.X
                dpP1.Y = FSideWaist.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
        End Select
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        ' The back facing is moved with the offset (-FHip, 0); gdBackXOffset then records dpP0.X.
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    '***************************************************************
    'NECKLINE AND FRONT FACING
    'Note: the front facings are redrawn unnecessarily , but neck
    'and shoulder points are needed for new cf or alternate shoulder ties /necklines
    '***************************************************************
    Friend Sub HalterSheathFacingFront() '(last rev 13)
        ' Draws the halter front facing: DrawNecklineFront lays the neckline, a 1.5 shoulder line
        ' runs from NeckPt, an arc joins FArmDepth to its end, and a side and lower edge follow
        ' UClosure; SundressSheathFacingBack draws the back.
        Dim FacingSideWaist As Point2d
        Try
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: Chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Twice BustAdj raises FArmDepth after CalcSheathSideBustDart has set it.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            '********************************************************************************
            Depth = udtMeas.Cf / 3 * 2
            ' FArmDepth then moves 0.5 toward FSideWaist by Locate, and its X gains 0.5.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            '********************************************************************************
            Select Case udtStyle.UClosure
                ' Closures 0 and 5 end FacingWidth below FArmDepth; others go to -FinLength.
                Case 0, 5
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength
            End Select
            '******************************************************************************************************************************************************************************************************************
            'DRESS

            DrawNecklineFront(0, FrontFinLength, BustAdj, 129, colFacingFront)
            '********************************************************************************
            GetLayer(iLayerNum, colLayerColor, 13)

            '**********************************
            NeckPt.X = gdpFNeckPt.X
            ' DrawNecklineFront has just run with 0, FrontFinLength, BustAdj and the facing layer
            ' and colour; the neck and shoulder points are read from the gdpF globals after it.
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' ShoulderPt is reset to 1.5 from NeckPt along the shoulder line, so this line is 1.5
            ' long whatever gdpFShldPt held.
            Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)

            '******************************STRAPS**********

            dpP1.X = FArmDepth.X + 0.25
            ' The armhole arc bends through a point 0.25 right of and 0.1 above FArmDepth on its
            ' way to the shoulder end.
            dpP1.Y = FArmDepth.Y + 0.1
            AddArcBP(FArmDepth, dpP1, ShoulderPt)

            ' FacingSideWaist starts FacingWidth below FArmDepth.
            FacingSideWaist.X = FArmDepth.X
            FacingSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth

            ' When Cf less FNeckDepth falls below that point, it drops a further half of
            ' FNeckDepth: Cf 15 and FNeckDepth 6 give 9, so a facing bottom at 10 moves down 3 to
            ' 7.
            If (udtMeas.Cf - udtSetting.FNeckDepth < FacingSideWaist.Y) Then
                FacingSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth -
                    udtSetting.FNeckDepth / 2
            End If

            ' Closures 0 and 5 finish with the side and a bottom line to X=0; others add the same
            ' FacingWidth strip and hem beside X=0 as the sundress front.
            Select Case udtStyle.UClosure
                Case 0, 5
                    AddLineBP(FArmDepth, FacingSideWaist)
                    dpP1.X = 0
                    dpP1.Y = FacingSideWaist.Y
                    AddLineBP(FacingSideWaist, dpP1)
                Case Else

                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FacingSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FacingSideWaist.Y
                    AddLineBP(FacingSideWaist, dpP1)

                    AddLineBP(FArmDepth, FacingSideWaist)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)


            End Select
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            ' The halter shares SundressSheathFacingBack with the sundress; it runs inside this
            ' Try, so its errors are reported under this method's name.
            SundressSheathFacingBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub


    '***************************************************************
    'TIE TOP front facing NOT FITTED
    '***************************************************************
    Friend Sub TieTopFacingFront()
        ' Draws the tie-top front facing: a neck arc from CfNeckPt to a tie strip 2 wide and 10
        ' tall above ArmscyeTop, an armhole arc down to FArmDepth, a side edge and a lower edge by
        ' UClosure, then TieTopFacingBack.
        Dim CaTd As Double
        ' This local ShoulderPt hides the module field, so the module's ShoulderPt is neither read
        ' nor changed here.
        Dim ShoulderPt As Point2d
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                      SideBackFinLength)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' BustAdj is not assigned in this routine, so CalcNeckShoulderPoints receives whatever
            ' the module field holds.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2

            ' Cf 15 and Cb 16 give Depth 10, CaTd 3 and then Depth 7.375.
            CaTd = Depth + 1 - udtMeas.Cb / 2

            Depth = Depth - (CaTd - 0.375)


            '::: centre front neckpoint
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = 0
            ' FArmDepth lies Armdrop along the line from (-FChest, Depth) to (-FHip, 0), then
            ' rises 0.5.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If
            FSideWaist.Y = 0
            FArmDepth.Y = FArmDepth.Y + 0.5

            '******************************************************************************************************************************************************************************************************************
            'DRESS

            'the neck and front shoulder point
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'the armscye notch
            ArmscyeTop.X = ShoulderPt.X + 0.375 - udtSetting.FChestWidth
            ' ArmscyeTop sits FChestWidth in from 0.375 right of the shoulder, halfway between
            ' shoulder and FArmDepth plus FChestLevel less Armdrop; LArmMid is 0.25 under it and
            ' CfNeckPt on X=0 is 2 under it.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel -
                udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y - 2
            ' This replaces the FrontFinLength from GetSkirtFinLength: closures 0 and 5 end
            ' FacingWidth below FArmDepth, others at -FinLength.
            Select Case udtStyle.UClosure
                Case 0, 5
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength
            End Select
            '******************************************************************************************************************************************************************************************************************
            'DRESS/SHEATH

            GetExtensions(FExtension, BExtension)

            ' DrawAlternateCenterFront runs with CfNeckPt before the neck arc, which starts at the
            ' same point.
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 129, colFacingFront)
            ' The neck arc runs from CfNeckPt, bending 0.25 in from X=0, to 2 right of ArmscyeTop;
            ' the armhole arc runs from ArmscyeTop through LArmMid to FArmDepth.
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            AddArcBP(CfNeckPt, dpP1, dpP2)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' Three lines rise 10 from the neck arc end and from ArmscyeTop and join across the
            ' top, so with the two arc ends they enclose a strip 2 wide and 10 tall.
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)

            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(ArmscyeTop, dpP1)

            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)

            ' For HemlineSweep 2 with WaistFit 2 the side edge drops FacingWidth straight below
            ' FArmDepth; every other case measures FacingWidth toward FSideWaist with Locate.
            Select Case udtStyle.HemlineSweep

                Case 2 'princess
                    If udtStyle.WaistFit = 2 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
                    Else
                        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
                    End If

                Case Else

                    Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)

            End Select
            AddLineBP(FArmDepth, FSideWaist)

            Select Case udtStyle.UClosure
                Case 0, 5
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else

                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)

                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
            End Select

            '******************************************************************************************************************************************************************************************************************
            'NEXT STEP: Label the block

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            ' TieTopFacingBack runs inside this Try after the front is labelled and seamed.
            TieTopFacingBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'TIE TOP back facing NOT FITTED
    '***************************************************************

    Friend Sub TieTopFacingBack()
        ' Draws the tie-top back facing mirrored from the front: neck arc, tie strip, armhole arc,
        ' side and lower edges beside X=-gdBodyWidth. This local CfNeckPt hides the module field
        ' and sits on X=-gdBodyWidth, 2 below ArmscyeTop; with no Try, errors go to
        ' TieTopFacingFront's handler when called from there.
        Dim CfNeckPt As Point2d
        Dim TmpBShldPt As Point2d
        Dim FFacingWidth As Double
        giBBodySide = 0
        GetLayer(iLayerNum, colLayerColor, 15)

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                  SideBackFinLength)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        '::: get width to first gather or pleat

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cf / 3 * 2
        ' BArmDepth starts at the back chest line and BSideWaist 0.75 inside the back hip;
        ' CalcBackArmDepth gets gdFSideseamLength with both, so the front routine's value of that
        ' global shapes this back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' WaistFit 2 puts BSideWaist straight below BArmDepth; otherwise its X is reset to 0.75
        ' inside the hip.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        End If
        BSideWaist.Y = 0

        TmpBShldPt.X = gdpBShldPt.X
        TmpBShldPt.Y = gdpBShldPt.Y

        '::: get the top points
        ArmscyeTop.X = TmpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ' Mirror of the front formula: 0.375 left of the shoulder plus BChestWidth, and halfway
        ' down to BArmDepth plus BChestLevel.
        ArmscyeTop.Y = TmpBShldPt.Y - (TmpBShldPt.Y - BArmDepth.Y) / 2 +
             udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25


        CfNeckPt.X = -gdBodyWidth
        CfNeckPt.Y = ArmscyeTop.Y - 2

        ' Worked example for closures other than 3: CfNeckPt.Y 12, BArmDepth.Y 9 and FacingWidth
        ' 2.5 give BackFinLength 12 - 6.5 = 5.5 and FFacingWidth 6.5. For closure 3 both take
        ' -FinLength.
        Select Case udtStyle.BClosure
            Case 3
                BackFinLength = -udtSetting.FinLength
                FFacingWidth = BackFinLength
            Case Else
                BackFinLength = CfNeckPt.Y - (BArmDepth.Y -
                    udtSetting.FacingWidth)
                FFacingWidth = CfNeckPt.Y - BackFinLength
        End Select
        HemAllowance = udtSetting.SeamAll

        '******************************************************************************************************************************************************************************************************************
        'DRESS/SHEATH
        GetExtensions(FExtension, BExtension)
        ' FFacingWidth, not BackFinLength, is the length handed to DrawAlternateCenterBack.
        DrawAlternateCenterBack(CfNeckPt, FFacingWidth, BExtension, 139,
                                    colFacingBack)

        ' gActiveCAD is set to layer 139 and colFacingBack directly before the outline is drawn.
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' The neck arc bends 0.25 inside X=-gdBodyWidth and ends 2 left of ArmscyeTop, mirroring
        ' the front's +2.
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CfNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y
        AddArcBP(CfNeckPt, dpP1, dpP2)
        '::: draw the armscye
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        ' The tie strip mirrors the front: 2 wide to the left of ArmscyeTop and 10 tall.
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(ArmscyeTop, dpP1)

        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        ' Only WaistFit 1 and 2 move BSideWaist to the facing bottom; other values keep it on the
        ' waist line at Y=0. For BClosure 0 or 1 its Y becomes CfNeckPt.Y less BackFinLength, 6.5
        ' in the example above.
        Select Case udtStyle.WaistFit
            Case 1 'fitted, shaped
                Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth,
                    BSideWaist)
                Select Case udtStyle.BClosure
                    Case 0, 1 ' straight edge, zipper
                        BSideWaist.Y = CfNeckPt.Y - BackFinLength
                End Select
            Case 2 'princess
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
                Select Case udtStyle.BClosure
                    Case 0, 1 ' straight edge, zipper
                        BSideWaist.Y = CfNeckPt.Y - BackFinLength
                End Select
        End Select

        AddLineBP(BArmDepth, BSideWaist)

        ' BClosure 3 adds a FacingWidth strip inside X=-gdBodyWidth down to BackFinLength; other
        ' closures close with a line from X=-gdBodyWidth to BSideWaist.
        Select Case udtStyle.BClosure
            Case 3
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)

                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
        End Select

        '******************************************************************************************************************************************************************************************************************
        'NEXT STEP: Label the block
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        ' Pieces are moved by (-4, 0); unlike the other back routines here, gdBackXOffset is not
        ' updated.
        dpP0.X = -4
        dpP0.Y = 0

        SeparatePieces(139, dpP0)

    End Sub

    '***************************************************************

    'OFF SHOULDER front facing
    '***************************************************************
    Friend Sub SheathOffShoulderFacingFront()
        'last revit 13
        '9/24/02.: changed front facing headlength -.25
        Try
            ' Draws the off-shoulder front facing: FrontOffShoulderNeckline lays the neckline,
            ' then a shoulder arc, upper and lower armholes, a side edge FacingWidth long and a
            ' lower edge by UClosure, finishing with SheathOffShoulderFacingBack.
            giFBodySide = 0

            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: reset front dart point to center of body
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)


            Depth = udtMeas.Cf / 3 * 2

            '*******************************************************************************
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' FArmDepth is raised by twice BustAdj after CalcSheathSideBustDart sets it.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            '*******************************************************************************

            Depth = udtMeas.Cf / 3 * 2

            'Sundress facing length = FinLength - facingwidth
            '********************************************************

            Select Case udtStyle.UClosure
                Case 0, 5
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength
            End Select
            '***********************************************************************
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' NeckPt and ShoulderPt are not assigned in this routine before this call; the values
            ' used from here on are what the module fields hold after FrontOffShoulderNeckline
            ' returns.
            FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength, 129,
                                     colFacingFront)

            '************************************************************************

            GetLayer(iLayerNum, colLayerColor, 13)
            ' Worked example: Cf 15 gives Depth 10 and a base of 12.5, then FChestLevel is added,
            ' Armdrop taken off and twice BustAdj added; ArmscyeBottom copies ArmscyeTop.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop +
              BustAdj * 2
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            'UArmMid
            Locate(ShoulderPt, ArmscyeTop, 0.25, UArmMid)

            ' UArmMid comes from Locate 0.25 from ShoulderPt toward ArmscyeTop and is nudged 0.05
            ' down; LArmMid sits 0.25 right of FArmDepth.
            UArmMid.Y = UArmMid.Y - 0.05
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            '**************************
            'Shoulder line
            'shoulder length
            Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            ' The shoulder arc from NeckPt to ShoulderPt bends through a point 0.25 along toward
            ' gdpFShldPt, lifted 0.05.
            P2.Y = P2.Y + 0.05
            AddArcBP(NeckPt, P2, ShoulderPt)
            'Call to Large Armhole Subroutine
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UArmMid, ArmscyeTop)

            'Call to Side Front Armhole Subroutine
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            '******************************************************************************************************************************************************************************************************************
            'DRESS

            'Shoulder Facing
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)

            ' FSideWaist has just been moved FacingWidth from FArmDepth toward its old value, so
            ' this side line is FacingWidth long.
            AddLineBP(FArmDepth, FSideWaist)
            '***********************************************************************
            Select Case udtStyle.UClosure
                Case 0, 5
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else


                    ' Other closures draw a FacingWidth strip beside X=0 and, with a positive
                    ' SeamAll, three hem seam segments offset by SeamAll and HemAllowance, then
                    ' the hemline from FExtension to -FacingWidth. FExtension and HemAllowance are
                    ' not set in this routine, so they keep their module values.
                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension
                        dpP1.Y = FrontFinLength
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                    dpP0.X = FExtension
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    DrawHemline(dpP0, dpP1)
            End Select
            '*******************************************************************************************************************************************************************************************************************
            'NEXT STEP: Label the block
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FSideWaist.Y + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            ' SheathOffShoulderFacingBack runs inside this Try and reads the NeckPt and ShoulderPt
            ' left by this routine.
            SheathOffShoulderFacingBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'back facing for off shoulder
    '***************************************************************
    Friend Sub SheathOffShoulderFacingBack()
        'last rev 13

        giBBodySide = 0
        ' Draws the off-shoulder back facing: BackOffShoulderNeckline lays the neckline using
        ' NeckPt and ShoulderPt as the front left them, then a shoulder arc, upper and lower back
        ' armholes, a side edge and a lower edge by BClosure. Without a Try, its errors reach the
        ' caller's handler.
        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BWDart = GetBackDartWidth(BWaist, BHip)

        '********************************************************************************************************
        'When sloper is not found
        '********************************************************

        Depth = udtMeas.Cf / 3 * 2
        ' Starting points for CalcBackArmDepth; the X values are set again straight after it, so
        ' only the Y it leaves in BArmDepth and BSideWaist carries on.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        '********************************************************************************************************
        'sloper found
        '********************************************************

        CalcBackArmDepth(gdFSideseamLength, BSideWaist,
            BArmDepth)
        '************************************************************************************************************************************
        BArmDepth.X = -(gdBodyWidth - BChest)
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        '***************************************************************
        Select Case udtStyle.BClosure
            ' BClosure 3 goes down to -FinLength, others stop FacingWidth below BArmDepth;
            ' BSideWaist.Y takes the same value so the later Locate measures toward that depth.
            Case 3 'zipper
                BackFinLength = -udtSetting.FinLength
            Case Else
                BackFinLength = BArmDepth.Y - udtSetting.FacingWidth
        End Select
        BSideWaist.Y = BackFinLength
        HemAllowance = udtSetting.SeamAll

        '*************************************************************************************************************************************************
        'Call to Small CB Neckline Subroutine
        BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, 139,
                                colFacingBack)

        GetLayer(iLayerNum, colLayerColor, 15)

        'Back Facing Top
        UArmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UArmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop
        ' ArmscyeTop.X is read from this first UArmMid, which is then replaced by Locate 0.25 from
        ' ShoulderPt toward ArmscyeTop.
        ArmscyeTop.X = UArmMid.X - 0.01
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - BArmDepth.Y) / 2 +
            udtSetting.BChestLevel
        '**************************************************************************
        'shoulder length
        Locate(ShoulderPt, gdpBShldPt, 0.25, P2)
        P2.Y = P2.Y + 0.05
        AddArcBP(NeckPt, P2, ShoulderPt)

        'Call to Large Armhole Subroutine
        Locate(ShoulderPt, ArmscyeTop, 0.25, UArmMid)
        '***************************************************************
        UArmMid.Y = UArmMid.Y - 0.05
        DrawUpperBackArmhole(ShoulderPt, UArmMid, ArmscyeTop)

        'Call to Side Back Armhole Subroutine
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        '***************************************************************
        Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)

        ' BSideWaist has just been moved FacingWidth from BArmDepth toward the depth set above, so
        ' this side line is FacingWidth long.
        AddLineBP(BArmDepth, BSideWaist)
        '**********************************************************************
        Select Case udtStyle.BClosure
            ' BClosure 3 draws the FacingWidth strip inside X=-gdBodyWidth; other closures join
            ' X=-gdBodyWidth at BackFinLength to BSideWaist.
            Case 3
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            Case Else

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                AddLineBP(dpP0, BSideWaist)
        End Select
        '******************************************************************************************************************************************************************************************************************
        'NEXT STEP: Label the block
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        ' The offset is (-FHip, 0), and gdBackXOffset keeps dpP0.X afterwards.
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    '***************************************
    ' Strapless Facings added 12/19/00
    '***************************************
    Friend Sub StraplessSheathFacingFront()
        ' Draws the strapless front as a piece against X=0 on layer 101 with a copy of its lower
        ' part on 129, and two side pieces on 103 and 177 that share the line from BotNt to the
        ' side seam. It labels them, adds seams, moves 101, 177 and 103 apart and, for BClosure 0,
        ' 1 or 3, draws the matching back with FSideLength and dFacingWidth.
        Try
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                  SideBackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' A second GetFrontDartPoint call writes FUDartPoint again and puts its second result
            ' into the scratch dpP0.
            GetFrontDartPoint(FUDartPoint, dpP0)

            ' ContourDist feeds every contour offset below; RDartPt and LDartPt sit 0.25 either
            ' side of FUDartPoint.
            ContourDist = GetContourDist()
            Depth = udtMeas.Cf / 3 * 2

            RDartPt.X = FUDartPoint.X - 0.25
            RDartPt.Y = FUDartPoint.Y

            LDartPt.X = FUDartPoint.X + 0.25
            LDartPt.Y = FUDartPoint.Y

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' gdFSideseamLength is the length from (-FChest, Depth) to the back-hip side point,
            ' e.g. (-9, 10) to (-11, 0) gives about 10.2.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -(gdBodyWidth - (BHip - 0.75))
            dpP1.Y = 0

            gdFSideseamLength = LINELENGTH(dpP0, dpP1)

            ' FArmDepth is rebuilt from the chest, replacing CalcSheathSideBustDart's value: twice
            ' BustAdj is added, Locate moves it 0.5 toward FSideWaist, X gains 0.5, and twice
            ' BustAdj is added again, so BustAdj counts four times in its height.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth + BustAdj * 2
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' Worked example: FHip 10 and FWaist 7 give a single dart of 2.25, or 1.125 each for
            ' two; anything under 0.25 becomes 0.25, and other dart counts keep the earlier
            ' FWDart.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    FWDart = FHip - 0.75 - FWaist
                    If FWDart < 0.25 Then FWDart = 0.25
                Case 2
                    FWDart = (FHip - 0.75 - FWaist) / 2
                    If FWDart < 0.25 Then FWDart = 0.25
            End Select

            ' The dart legs straddle FUDartPoint.X on the waist line by half the dart each:
            ' FUDartPoint.X -4 and FWDart 2.25 give -2.875 and -5.125.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            gdSloperYOffset = 0

            '*********************************************
            'Find the front contour points
            MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
            ' FindInt crosses the line from MidShlth, midway along neck to shoulder, to
            ' FUDartPoint with a horizontal through FArmDepth; the crossing TopBod is then moved 1
            ' toward MidShlth.
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y
            FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

            Locate(TopBod, MidShlth, 1, TopBod)

            ' LContour and RContour sit on opposite sides of that line: each is ContourDist / 2
            ' from TopBod via LinePt, one with -gdRAngle and one with gdRAngle.
            Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
            LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)

            Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
            LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

            'find the center contour points
            CTContour.X = 0
            ' The points on X=0 straddle the dart height by (ContourDist - 1/8) / 2 each, both
            ' lifted by twice BustAdj: ContourDist 2.125 and BustAdj 0.5 give +2 and 0 from
            ' FUDartPoint.Y. CenterContourAngle from them turns RContour about FUDartPoint into
            ' P1, whose Y is the top of the X=0 edge.
            CTContour.Y = FUDartPoint.Y + (ContourDist - 1 / 8) / 2 + BustAdj * 2
            CBContour.X = 0
            CBContour.Y = FUDartPoint.Y - (ContourDist - 1 / 8) / 2 + BustAdj * 2
            CenterContourAngle = CalcAngle(FUDartPoint, CTContour, CBContour)
            LegLength = LINELENGTH(RContour, FUDartPoint)
            LinePt(FUDartPoint, RContour, LegLength, CenterContourAngle, P1)

            '*********************************************
            'Find the Origin
            BRContour.X = FUDartPoint.X + (ContourDist) / 2
            ' BRContour and BLContour sit ContourDist / 2 each side of FUDartPoint and BustRadius
            ' below it.
            BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
            BLContour.X = FUDartPoint.X - (ContourDist) / 2
            BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius


            ' Layer 101 is set on gActiveCAD directly; everything until the next SetLayer lands
            ' there.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            dpP0.X = 0
            dpP0.Y = P1.Y
            '******************************************************************************************************************************************************************************************************************
            'the top portion

            'CF line
            AddLineBP(dpP0, P1)

            'Right top notch

            dpP0.X = RDartPt.X
            dpP0.Y = RDartPt.Y + 0.25
            ' TopNt is found by LocatePtArc 2 along the arc from RDartPt, bending through a point
            ' 0.25 above it, toward P1.
            LocatePtArc(RDartPt, dpP0, P1, 2, TopNt)

            FilledRectangleMarking(TopNt)

            'Line from top of CF line to notch
            AddLineBP(P1, TopNt)

            'right bottom dart point
            Locate(FUDartPoint, WaistRightDart, 2, BotNt)
            'this needs the compensation because of linesewing
            Locate(FUDartPoint, WaistRightDart, 3, P0)

            P0.X = P0.X + 0.188
            FilledRectangleMarking(BotNt)

            'draw the contour
            dpP0.X = RDartPt.X
            dpP0.Y = RDartPt.Y - 0.25
            ' The right contour arc runs from TopNt to BotNt through a point 0.25 below RDartPt.
            AddArcBP(TopNt, dpP0, BotNt)

            GetExtensions(FExtension, BExtension)

            'Center Front Length
            Select Case udtStyle.UClosure 'closures
                ' Closures 1, 2 and 7 add an extension FExtension wide beside X=0 down to
                ' FrontFinLength, with hem seam marks when SeamAll is positive; closure 3 draws
                ' the X=0 edge to FrontFinLength; others draw it only down to SeamAll below BotNt.
                Case 1, 2, 7
                    GetExtensions(FExtension, BExtension)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = P1.Y

                    DrawCF(dpP0, dpP1)
                    ' gdFinCFLength and gdStartButton are globals set from this edge: its length
                    ' and its top Y.
                    gdFinCFLength = LINELENGTH(dpP0, dpP1)
                    gdStartButton = dpP1.Y

                    dpP0.X = FExtension
                    dpP0.Y = P1.Y
                    dpP1.X = 0
                    dpP1.Y = P1.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FExtension
                    dpP0.Y = P1.Y
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    ' Garment type 7 gets a hemline here; others get a plain line.
                    If giGarmentType = 7 Then
                        DrawHemline(dpP0, dpP1)
                    Else
                        AddLineBP(dpP0, dpP1)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case 3
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = P1.Y

                    AddLineBP(dpP0, dpP1)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case Else
                    dpP0.X = 0
                    dpP0.Y = BotNt.Y - udtSetting.SeamAll
                    dpP1.X = 0
                    dpP1.Y = P1.Y
                    DrawCF(dpP0, dpP1)
            End Select

            ' In every closure case the X=0 edge is extended SeamAll above P1.
            dpP0.X = 0
            dpP0.Y = P1.Y
            dpP1.X = 0
            dpP1.Y = P1.Y + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = BotNt.Y
            AddLineBP(dpP0, BotNt)

            '******************************************************************************************************************************************************************************************************************
            'the front facing piece

            gActiveCAD.SetLayer(-1, 129)
            ' From here the same lower outline is drawn again on layer 129.
            gActiveCAD.SetColor(-1, colFacingFront)


            'draw the "hidden" cf line required by standard
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = BotNt.Y + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            DrawCF(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = BotNt.Y
            AddLineBP(dpP0, BotNt)

            'bottom contour waist line
            AddLineBP(BRContour, BotNt)


            'right dart line
            AddLineBP(WaistRightDart, BRContour)

            FilledRectangleMarking(WaistRightDart)
            ' For garment type 3 other than ULength 4, or type 5 with ULength 1, a waist line is
            ' drawn from the right dart leg to X=0.
            Select Case giGarmentType
                Case 3
                    If udtStyle.ULength <> 4 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select


            '******************************************************************************************************************************************************************************************************************
            'the SIDE FRONT FACING body piece
            'the outlines of the body and facing are the same

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            '*********************************************
            'Side Front waist point
            FSideWaist.X = -(FHip - 0.75)
            ' On layer 103, FSideWaist is reset to 0.75 inside the hip on Y=0, replacing
            ' CalcSheathSideBustDart's value.
            FSideWaist.Y = 0

            '***********************************************************
            'create the side front shldr bustdart
            LegLength = LINELENGTH(LContour, FUDartPoint)
            ' LContour and FArmDepth are turned about FUDartPoint by SideDartAngle, each with its
            ' own distance; FSideLength is the turned FArmDepth's distance to FSideWaist and is
            ' passed to the back.
            LinePt(FUDartPoint, LContour, LegLength, SideDartAngle, LContour)
            LegLength = LINELENGTH(FArmDepth, FUDartPoint)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            FSideLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The armhole arc from FArmDepth to LContour bends through a point 0.25 from LContour
            ' toward FArmDepth, lifted 0.05.
            Locate(LContour, FArmDepth, 0.25, P0)
            P0.Y = P0.Y + 0.05

            AddArcBP(FArmDepth, P0, LContour)


            'left top notch
            dpP0.X = LDartPt.X
            dpP0.Y = LDartPt.Y + 0.25
            LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

            ' If the +2 search lands below LDartPt, LocatePtArc is run again with -2.
            If TopNt.Y < LDartPt.Y Then LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)
            FilledRectangleMarking(TopNt)

            'draw the little line between the point & contour
            AddLineBP(LContour, TopNt)

            '***************************************************************
            '***************************************************************
            'front left dart
            'left side bottom notch - needs the compensation because of linesewing

            Locate(FUDartPoint, WaistLeftDart, 2, BotNt)
            Locate(FUDartPoint, WaistLeftDart, 3, P0)
            P0.X = P0.X - 0.188

            Locate(BotNt, WaistLeftDart, 0.25, P0) ' extend the waistline for repeating seam
            LinePt(BotNt, P0, 0.25, -gdRAngle, P0) ' for the repeat seamline

            FilledRectangleMarking(BotNt)

            'draw the arc
            Locate(LDartPt, BotNt, 0.25, P0)
            ' The left contour arc runs from TopNt to BotNt through a point 0.25 from LDartPt
            ' toward BotNt, shifted 0.01 right.
            dpP0.X = P0.X + 0.01
            dpP0.Y = P0.Y
            AddArcBP(TopNt, dpP0, BotNt)

            ' A horizontal 20 long through BotNt is crossed with the side seam
            ' FArmDepth–FSideWaist; dFacingWidth is the distance from FArmDepth to that crossing
            ' and goes to the back routine.
            dpP0.X = BotNt.X - 20
            dpP0.Y = BotNt.Y
            FindInt(BotNt, dpP0, FArmDepth, FSideWaist, P0)

            AddLineBP(FArmDepth, P0)
            dFacingWidth = LINELENGTH(FArmDepth, P0)

            AddLineBP(BotNt, P0)
            ' The grainline runs 2 inside FSideWaist, from 1 above FArmDepth to 0.25 above the
            ' crossing.
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FArmDepth.Y + 1
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = P0.Y + 0.25
            DrawGrainline(dpP0, dpP1)

            '**********************************************
            'first the facing
            gActiveCAD.SetLayer(-1, 177)
            ' Layer 177 repeats the crossing-to-BotNt line and draws the part below it down to
            ' FSideWaist.
            gActiveCAD.SetColor(-1, colFacingSideFront)

            AddLineBP(BotNt, P0)
            AddLineBP(BotNt, BLContour)

            FilledRectangleMarking(BotNt)
            AddLineBP(WaistLeftDart, BLContour)
            FilledRectangleMarking(WaistLeftDart)

            AddLineBP(P0, FSideWaist)
            RectangleMarking(FSideWaist)

            dpP0.X = FSideWaist.X + 2
            dpP0.Y = P0.Y - 2
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = FrontFinLength + 1
            DrawGrainline(dpP0, dpP1)

            '********************************************************************************************************************************************************************
            'NEXT STEP: Label the block
            If udtStyle.NumFTorsoDarts > 1 Then
                ' SheathFrontWaistDarts is only called for more than one torso dart.
                Call SheathFrontWaistDarts()
            End If
            ' Garment type 3 with ULength 4, and any type other than 3 or 5, continue into
            ' DrawSheathPrincessFrontSkirt; other type 3 lengths and type 5 with ULength 1 close
            ' with a waist line.
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4       'princess
                            Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                        Case Else
                            AddLineBP(WaistLeftDart, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        AddLineBP(WaistLeftDart, FSideWaist)
                    End If
                Case Else
                    Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End Select

            'first label the UC Body piece
            gsPieceName = "Front Lining"
            ' Each piece name is set in gsPieceName just before the DrawText or DrawStyleText call
            ' that uses it.
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = P0.Y + 2
            DrawStyleText(dpP0, 101)
            'then label the facing piece
            gsPieceName = "Front Facing"
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FSideWaist.Y + 2
            DrawText(dpP0, 129)
            'then label the side front lining
            gsPieceName = "Side Front Lining"
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FSideWaist.Y + 2
            DrawText(dpP0, 177)

            'then label the side front facing
            gsPieceName = "Side Front Facing"
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = P0.Y + 2
            DrawText(dpP0, 103)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            ' Seams are added for all four layers when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(101,
                colUCFront, True)

            If udtSetting.SeamAll > 0 Then AddSeams(177,
                colFacingSideFront, True)

            If udtSetting.SeamAll > 0 Then AddSeams(103, colUSSFront, True)

            ' HemlineSweep 2 offsets by 1.5 times HemFlare (HemFlare 4 gives -6); otherwise the
            ' offset is -4.
            If (udtStyle.HemlineSweep = 2) Then
                XOffset = -(udtSetting.HemFlare * 1.5)
            Else
                XOffset = -4
            End If
            ' Layer 101 moves up 2, 177 across by XOffset, 103 by XOffset and up 2; layer 129 is
            ' not moved here.
            dpP0.X = 0
            dpP0.Y = 2
            SeparatePieces(101, dpP0)
            dpP0.X = XOffset
            dpP0.Y = 0
            SeparatePieces(177, dpP0)
            dpP0.X = XOffset
            dpP0.Y = 2
            SeparatePieces(103, dpP0)

            'put the front along with the facing
            Select Case udtStyle.BClosure 'straight, zipper
                ' BClosure 0 uses StraplessSheathFacingBack and 1 or 3 use
                ' StraplessSheathFacingBackClosure; other values draw no back. Both receive
                ' FSideLength and dFacingWidth from this routine.
                Case 0
                    StraplessSheathFacingBack(FSideLength, dFacingWidth)
                Case 1, 3 ' shaped, zipper
                    StraplessSheathFacingBackClosure(FSideLength, dFacingWidth)
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the strapless back to match the front on layers 107, 104, 106 and 105, then labels,
    ''' seams and moves the pieces apart. FSideLength and dFacingWidth are passed by value from the
    ''' front and hide the module fields of the same names; with no Try, errors reach the front
    ''' routine's handler.
    ''' </summary>
    Friend Sub StraplessSheathFacingBack(FSideLength As Double,
        dFacingWidth As Double)

        Dim ButtonAdj As Double
        Dim Outfacing As Point2d

        If udtSetting.ButtonWidth < 0.75 Then
            ButtonAdj = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            ButtonAdj = 0.5
        End If

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
            SideBackFinLength)


        GetChest(FChest, BChest)
        GetHip(FHip, BHip)

        GetWaist(FWaist, BWaist)
        ' GetBackDartPoint supplies BUDartPoint and BLDartPoint; BLDartPoint.X fixes the back dart
        ' legs and the vertical slash line.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2

        'BackArmDepth
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth - udtSetting.Armdrop
        dpP1.X = -(gdBodyWidth - BWDart - BWaist + 0.375)
        dpP1.Y = 0
        Locate(dpP1, BArmDepth, FSideLength, BArmDepth)

        'BackSideWaistPoint
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' BWDart from GetBackDartWidth is replaced: two darts split BHip - 0.75 - BWaist in half,
        ' any other count takes it whole, and the result never falls under 0.25. BHip 9 and BWaist
        ' 6.5 give 1.75, or 0.875 each.
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                BWDart = (BHip - 0.75 - BWaist) / 2
                If BWDart < 0.25 Then BWDart = 0.25
            Case Else
                BWDart = BHip - 0.75 - BWaist
                If BWDart < 0.25 Then BWDart = 0.25
        End Select

        WaistRightDart.X = BLDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = BLDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0


        'Slash from BLDartpoint to SHldrline
        dpP0.X = BLDartPoint.X
        ' FindInt crosses the vertical through BLDartPoint.X, from Depth - 1 down to
        ' -LBDartLength, with the line from (-gdBodyWidth, BArmDepth.Y - 1) to BArmDepth, and
        ' writes the crossing to Int1.
        dpP0.Y = Depth - 1
        dpP1.X = BLDartPoint.X
        dpP1.Y = -udtSetting.LBDartLength
        P0.X = -gdBodyWidth
        P0.Y = BArmDepth.Y - 1
        P1.X = BArmDepth.X
        P1.Y = BArmDepth.Y
        FindInt(dpP0, dpP1, P0, P1, Int1)

        'BackRightDartStrap
        Locate(Int1, P0, 0.375, TopLDart)
        ' TopLDart and TopRDart sit 0.375 either way from Int1 along the line toward P0; TopLDart
        ' is then placed LegLength from WaistLeftDart, LegLength being the TopRDart–WaistRightDart
        ' length, so both dart sides get the same length.
        Locate(Int1, P0, -0.375, TopRDart)
        LegLength = LINELENGTH(TopRDart, WaistRightDart)
        Locate(WaistLeftDart, TopLDart, LegLength, TopLDart)

        'Sidefrontpoint
        dpP0.X = BArmDepth.X
        ' BArmDepth is placed FSideLength from BSideWaist, giving the back side seam the front's
        ' length; Outfacing is dFacingWidth from BArmDepth toward BSideWaist, matching the front
        ' facing depth.
        dpP0.Y = BArmDepth.Y
        Locate(BSideWaist, dpP0, FSideLength, BArmDepth)
        Locate(BArmDepth, BSideWaist, dFacingWidth, Outfacing)

        ' Layer 107 holds the piece along X=-gdBodyWidth down to FacingWidth below TopLDart.
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y + udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = TopLDart.Y - udtSetting.FacingWidth - udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        'Draw bottom of facing width

        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y
        AddLineBP(dpP0, TopLDart)

        dpP0.X = -gdBodyWidth
        ' A horizontal FacingWidth below TopLDart is crossed with the dart side
        ' TopLDart–WaistLeftDart; Int1 now holds that crossing, not the slash point.
        dpP0.Y = TopLDart.Y - udtSetting.FacingWidth
        dpP1.X = -gdBodyWidth + 20
        dpP1.Y = TopLDart.Y - udtSetting.FacingWidth
        FindInt(dpP0, dpP1, TopLDart, WaistLeftDart, Int1)
        AddLineBP(TopLDart, Int1)

        'draw facing minus seamallowance
        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y - udtSetting.FacingWidth
        AddLineBP(dpP0, Int1)


        ' Layer 104 repeats the facing-bottom line and carries the part below it down to the waist
        ' dart and hem.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Draw facing width
        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y - udtSetting.FacingWidth
        AddLineBP(dpP0, Int1)


        dpP0.X = -gdBodyWidth
        ' The CB mark on this layer starts SeamAll above the facing bottom and runs to
        ' BackFinLength less HemAllowance.
        dpP0.Y = TopLDart.Y - udtSetting.FacingWidth + udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = BackFinLength - HemAllowance
        DrawCB(dpP0, dpP1)

        AddLineBP(WaistLeftDart, Int1)
        FilledCircleMarking(WaistLeftDart)

        ' Garment type 3 except ULength 4, and type 5 with ULength 1, get a waist line from the
        ' left dart leg to X=-gdBodyWidth.
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = WaistLeftDart.Y
                        AddLineBP(WaistLeftDart, dpP0)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    AddLineBP(WaistLeftDart, dpP0)
                End If
        End Select

        ' Layer 106 holds the side piece from TopRDart across to BArmDepth and down to Outfacing.
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        'strap


        dpP0.X = TopRDart.X + 0.25
        dpP0.Y = TopRDart.Y
        AddArcBP(TopRDart, dpP0, BArmDepth)

        'Sidefrontpoint

        AddLineBP(BArmDepth, Outfacing)

        ' Locate gives a point FacingWidth from TopRDart toward WaistRightDart, joined to
        ' Outfacing by an arc through a point 0.25 right of it; the same arc is drawn again on
        ' layer 105 as that piece's top.
        Locate(TopRDart, WaistRightDart, udtSetting.FacingWidth,
            P0)

        AddLineBP(P0, TopRDart)

        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y

        AddArcBP(Outfacing, dpP0, P0)


        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = P0.Y + 1
        DrawGrainline(dpP0, dpP1)


        ' Layer 105 carries the part below that arc: down the side to BSideWaist and the right
        ' dart leg.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)


        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        AddArcBP(Outfacing, dpP0, P0)

        AddLineBP(Outfacing, BSideWaist)
        AddLineBP(WaistRightDart, P0)
        FilledCircleMarking(WaistRightDart)
        RectangleMarking(BSideWaist)

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = P0.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        ' SheathBackWaistDarts only runs for more than one back torso dart.
        If udtStyle.NumBTorsoDarts > 1 Then
            Call SheathBackWaistDarts()
        End If

        ' The same garment type and ULength rules as the front choose between
        ' DrawSheathPrincessBackSkirt and a plain waist line.
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4       'princess
                        Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

                    Case Else
                        AddLineBP(WaistRightDart, BSideWaist)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    AddLineBP(WaistRightDart, BSideWaist)
                End If
            Case Else
                Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End Select


        'label the two facing pieces and the two body pieces

        dpP0.X = -gdBodyWidth + 1 / 2
        dpP0.Y = Outfacing.Y + 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 107)

        dpP0.X = -gdBodyWidth + 1 / 2
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Back Lining"
        DrawText(dpP0, 104)


        dpP0.X = BSideWaist.X - 3
        dpP0.Y = Outfacing.Y + 1
        gsPieceName = "Side Back Facing"
        DrawText(dpP0, 106)

        dpP0.X = BSideWaist.X - 3
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back Lining"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack,
            True)
        If udtSetting.SeamAll > 0 Then AddSeams(105,
            colUSBack, True)

        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack,
            True)

        If udtSetting.SeamAll > 0 Then AddSeams(106,
            colUSSBack, True)
        ' HemlineSweep 2 uses 3 and 4 times HemFlare for the two offsets (HemFlare 4 gives -12 and
        ' -16), otherwise -10 and -13. 106 and 105 share the first, 104 and 107 the second, and
        ' the pieces labelled as facings are also lifted 2.
        If (udtStyle.HemlineSweep = 2) Then
            XOffset = -(udtSetting.HemFlare * 3)
        Else
            XOffset = -10
        End If
        dpP0.X = XOffset
        dpP0.Y = 2

        SeparatePieces(106, dpP0)

        dpP0.X = XOffset
        dpP0.Y = 0

        SeparatePieces(105, dpP0)

        If (udtStyle.HemlineSweep = 2) Then
            XOffset = -(udtSetting.HemFlare * 4)
        Else
            XOffset = -13
        End If
        dpP0.X = XOffset
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

        dpP0.X = XOffset
        dpP0.Y = 2

        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Closure version of the strapless front: the piece against X=0 goes on layer 100 with its
    ''' extension and hem marks, the side pieces on 103 and 102, and only 102 and 103 are moved; no
    ''' layer 129 piece is drawn. The point construction matches StraplessSheathFacingFront, and the
    ''' back is chosen by BClosure at the end.
    ''' </summary>
    Friend Sub StraplessSheathFacingFrontClosure()
        'last revim 13
        Try
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                  SideBackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontDartPoint(FUDartPoint, dpP0)

            ContourDist = GetContourDist()
            Depth = udtMeas.Cf / 3 * 2

            RDartPt.X = FUDartPoint.X - 0.25
            RDartPt.Y = FUDartPoint.Y
            LDartPt.X = FUDartPoint.X + 0.25
            LDartPt.Y = FUDartPoint.Y

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            dpP0.X = -FChest

            dpP0.Y = Depth
            dpP1.X = -(gdBodyWidth - (BHip - 0.75))
            dpP1.Y = 0
            ' Same side seam length as the non-closure version.
            gdFSideseamLength = LINELENGTH(dpP0, dpP1)


            ' FArmDepth is rebuilt exactly as in StraplessSheathFacingFront, with twice BustAdj
            ' added before and after the Locate.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth + BustAdj * 2
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2


            ' A dart count other than 1 or 2 keeps the previous FWDart.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    FWDart = FHip - 0.75 - FWaist
                    If FWDart < 0.25 Then FWDart = 0.25
                Case 2
                    FWDart = (FHip - 0.75 - FWaist) / 2
                    If FWDart < 0.25 Then FWDart = 0.25
            End Select

            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            'find the front contour points

            MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y
            FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

            Locate(TopBod, MidShlth, 1, TopBod)
            Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
            LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)

            Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
            LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

            'find the center contour points

            CTContour.X = 0
            CTContour.Y = FUDartPoint.Y + (ContourDist - 1 / 8) / 2 + BustAdj * 2
            CBContour.X = 0
            CBContour.Y = FUDartPoint.Y - (ContourDist - 1 / 8) / 2 + BustAdj * 2
            CenterContourAngle = CalcAngle(FUDartPoint, CTContour, CBContour)
            LegLength = LINELENGTH(RContour, FUDartPoint)
            LinePt(FUDartPoint, RContour, LegLength, CenterContourAngle, P1)

            'Find the Origin

            BRContour.X = FUDartPoint.X + (ContourDist) / 2

            BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
            BLContour.X = FUDartPoint.X - (ContourDist) / 2
            BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Center Front Length
            Select Case udtStyle.UClosure 'closures
                ' This Select has no Case Else, so closures other than 1, 2, 7 and 3 draw no X=0
                ' edge below P1 here.
                Case 1, 2, 7
                    GetExtensions(FExtension, BExtension)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = P1.Y

                    DrawCF(dpP0, dpP1)
                    gdFinCFLength = LINELENGTH(dpP0, dpP1)
                    gdStartButton = dpP1.Y

                    dpP0.X = FExtension
                    dpP0.Y = P1.Y
                    dpP1.X = 0
                    dpP1.Y = P1.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FExtension
                    dpP0.Y = P1.Y
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    If giGarmentType = 7 Then
                        DrawHemline(dpP0, dpP1)
                    Else
                        AddLineBP(dpP0, dpP1)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case 3
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = P1.Y

                    AddLineBP(dpP0, dpP1)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select

            dpP0.X = 0
            dpP0.Y = P1.Y
            AddLineBP(dpP0, P1)

            'Right top notch

            dpP0.X = RDartPt.X
            dpP0.Y = RDartPt.Y + 0.25
            ' TopNt is found 2 along the arc from RDartPt, as in the other strapless front.
            LocatePtArc(RDartPt, dpP0, P1, 2, TopNt)

            FilledRectangleMarking(TopNt)

            'Line from top of CF line to notch
            AddLineBP(P1, TopNt)

            'right bottom dart point
            Locate(FUDartPoint, WaistRightDart, 2, BotNt)
            'this needs the compensation because of linesewing
            Locate(FUDartPoint, WaistRightDart, 3, P0)

            P0.X = P0.X + 0.188
            FilledRectangleMarking(BotNt)

            'draw the contour
            dpP0.X = RDartPt.X
            dpP0.Y = RDartPt.Y - 0.25
            AddArcBP(TopNt, dpP0, BotNt)

            'draw the contour

            AddLineBP(BRContour, BotNt)

            'right dart line
            AddLineBP(WaistRightDart, BRContour)


            FilledRectangleMarking(WaistRightDart)
            Select Case giGarmentType
                Case 3
                    If udtStyle.ULength <> 4 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            '*********************************************
            'Side Front waist point
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            '***********************************************************

            'create the side front shldr bustdart
            LegLength = LINELENGTH(LContour, FUDartPoint)
            LinePt(FUDartPoint, LContour, LegLength, SideDartAngle, LContour)

            LegLength = LINELENGTH(FArmDepth, FUDartPoint)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' FSideLength is again the turned FArmDepth-to-FSideWaist length that goes to the back
            ' routine.
            FSideLength = LINELENGTH(FArmDepth, FSideWaist)

            Locate(LContour, FArmDepth, 0.25, P0)
            P0.Y = P0.Y + 0.05

            AddArcBP(FArmDepth, P0, LContour)

            'left top notch

            dpP0.X = LDartPt.X
            dpP0.Y = LDartPt.Y + 0.25
            LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

            ' If the notch lands below LDartPt, LocatePtArc is run again with -2.
            If TopNt.Y < LDartPt.Y Then LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)
            FilledRectangleMarking(TopNt)

            'draw the little line between the point & contour
            AddLineBP(LContour, TopNt)


            '***************************************************************
            '***************************************************************
            'front left dart
            'left side bottom notch - needs the compensation because of linesewing

            Locate(FUDartPoint, WaistLeftDart, 2, BotNt)
            Locate(FUDartPoint, WaistLeftDart, 3, P0)
            P0.X = P0.X - 0.188
            'repeat waistline
            Locate(BotNt, WaistLeftDart, 0.25, P0) ' extend the waistline for repeating seam
            LinePt(BotNt, P0, 0.25, -gdRAngle, P0) ' for the repeat seamline


            FilledRectangleMarking(BotNt)

            'draw the arc
            Locate(LDartPt, BotNt, 0.25, P0)

            dpP0.X = P0.X + 0.01
            dpP0.Y = P0.Y
            AddArcBP(TopNt, dpP0, BotNt)

            dpP0.X = BotNt.X - 20
            dpP0.Y = BotNt.Y
            FindInt(BotNt, dpP0, FArmDepth, FSideWaist, P0)

            AddLineBP(FArmDepth, P0)
            ' dFacingWidth comes from the same crossing of the BotNt horizontal with the side
            ' seam.
            dFacingWidth = LINELENGTH(FArmDepth, P0)
            AddLineBP(BotNt, P0)
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FArmDepth.Y + 1
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = P0.Y + 0.25
            DrawGrainline(dpP0, dpP1)

            'this is used for the rest of the complete 2 closure types.

            gActiveCAD.SetLayer(-1, 102)
            ' Layer 102 carries the lower side piece that layer 177 carries in the non-closure
            ' version.
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(BotNt, P0)
            AddLineBP(BotNt, BLContour)

            FilledRectangleMarking(BotNt)
            AddLineBP(WaistLeftDart, BLContour)
            FilledRectangleMarking(WaistLeftDart)

            AddLineBP(P0, FSideWaist)
            RectangleMarking(FSideWaist)

            dpP0.X = FSideWaist.X + 2
            dpP0.Y = P0.Y - 2
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = FrontFinLength + 1
            DrawGrainline(dpP0, dpP1)

            '******************************************************************************************************************************************************************************************************************
            '******************************************************************************************************************************************************************************************************************

            If udtStyle.NumFTorsoDarts > 1 Then
                Call SheathFrontWaistDarts()
            End If
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4
                            Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                        Case Else
                            AddLineBP(WaistLeftDart, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        AddLineBP(WaistLeftDart, FSideWaist)
                    End If
                Case Else
                    Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End Select
            'now label the BODY pieces
            'first label the Center front FACING
            gsPieceName = "Front Facing"
            ' The X=0 piece on layer 100 is labelled with DrawStyleText; the two side pieces use
            ' DrawText.
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FSideWaist.Y + 4
            DrawStyleText(dpP0, 100)


            'then label the US Body piece
            gsPieceName = "Side Front Lining"
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FSideWaist.Y + 2
            DrawText(dpP0, 102)

            'then label the US side front FACING
            gsPieceName = "Side Front Facing"
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = P0.Y + 1
            DrawText(dpP0, 103)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront,
                True)

            If udtSetting.SeamAll > 0 Then AddSeams(102,
                colUSFront, True)

            If udtSetting.SeamAll > 0 Then AddSeams(103,
                colUSSFront, True)

            ' Same XOffset rule as the other strapless front, but only layers 102 and 103 are
            ' moved.
            If (udtStyle.HemlineSweep = 2) Then
                XOffset = -(udtSetting.HemFlare * 1.5)
            Else
                XOffset = -4
            End If
            dpP0.X = XOffset
            dpP0.Y = 0
            SeparatePieces(102, dpP0)

            dpP0.X = XOffset
            dpP0.Y = 2
            SeparatePieces(103, dpP0)

            ' The back routine is chosen by BClosure as before; other values draw no back.
            Select Case udtStyle.BClosure 'straight, zipper

                'strapless sundress = zipper
                Case 0
                    StraplessSheathFacingBack(FSideLength, dFacingWidth)
                Case 1, 3 ' shaped, zipper
                    StraplessSheathFacingBackClosure(FSideLength, dFacingWidth)
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closure version of the strapless back: the piece along X=-gdBodyWidth is on layer 104 with a
    ''' zipper extension for BClosure 3, the side pieces are on 106 and 105, and there is no layer
    ''' 107. FSideLength and dFacingWidth are parameters hiding the module fields.
    ''' </summary>
    Friend Sub StraplessSheathFacingBackClosure(FSideLength As Double,
        dFacingWidth As Double)

        Dim ButtonAdj As Double
        Dim Outfacing As Point2d

        ' ButtonAdj is 0.25 below a 0.75 button width and 0.5 from 0.75 up; it is added to half
        ' the button width for the BClosure 3 extension, so a width of 1.0 gives BExtension 1.0.
        If udtSetting.ButtonWidth < 0.75 Then
            ButtonAdj = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            ButtonAdj = 0.5
        End If


        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
              SideBackFinLength)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)

        GetWaist(FWaist, BWaist)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        'the next 2 statements were added for the sundress
        Call GetHemAllowance(HemAllowance)
        ' HemAllowance has just been set by GetHemAllowance; for ULength 3 all four fin lengths
        ' become RaiseWaist, overriding GetSkirtFinLength.
        If udtStyle.ULength = 3 Then 'sundress
            FrontFinLength = udtSetting.RaiseWaist
            BackFinLength = udtSetting.RaiseWaist
            SideFrontFinLength = udtSetting.RaiseWaist
            SideBackFinLength = udtSetting.RaiseWaist
        End If

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cf / 3 * 2
        'BackArmDepth

        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth - udtSetting.Armdrop
        dpP1.X = -(gdBodyWidth - BWDart - BWaist + 0.375)
        dpP1.Y = 0
        Locate(dpP1, BArmDepth, FSideLength, BArmDepth)

        'BackSideWaistPoint
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' Same dart-width recalculation and 0.25 floor as StraplessSheathFacingBack.
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                BWDart = (BHip - 0.75 - BWaist) / 2
                If BWDart < 0.25 Then BWDart = 0.25
            Case Else
                BWDart = BHip - 0.75 - BWaist
                If BWDart < 0.25 Then BWDart = 0.25
        End Select

        WaistRightDart.X = BLDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = BLDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0

        'Slash from BLDartpoint to SHldrline
        dpP0.X = BLDartPoint.X
        dpP0.Y = Depth - 1
        dpP1.X = BLDartPoint.X
        dpP1.Y = -udtSetting.LBDartLength
        P0.X = -gdBodyWidth
        P0.Y = BArmDepth.Y - 1
        P1.X = BArmDepth.X
        P1.Y = BArmDepth.Y
        ' The slash crossing and dart tops are found exactly as in StraplessSheathFacingBack.
        FindInt(dpP0, dpP1, P0, P1, Int1)

        'BackRightDartStrap
        Locate(Int1, P0, 0.375, TopLDart)
        Locate(Int1, P0, -0.375, TopRDart)
        LegLength = LINELENGTH(TopRDart, WaistRightDart)
        Locate(WaistLeftDart, TopLDart, LegLength, TopLDart)

        'Sidefrontpoint
        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y
        Locate(BSideWaist, dpP0, FSideLength, BArmDepth)
        Locate(BArmDepth, BSideWaist, dFacingWidth, Outfacing)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'For CB zipper or buttons
        Select Case udtStyle.BClosure
            ' BClosure 3 draws the CB from TopLDart down to BackFinLength, records its length in
            ' gdFinCBLength and its top Y in gdBStartButton, then an extension BExtension wide to
            ' the left with a hemline and, for a positive SeamAll, hem seam marks.
            Case 3 'zipper
                BExtension = udtSetting.ButtonWidth / 2 + ButtonAdj
                dpP0.X = -gdBodyWidth
                dpP0.Y = TopLDart.Y
                dpP1.X = -gdBodyWidth
                dpP1.Y = BackFinLength
                DrawCB(dpP0, dpP1)
                gdFinCBLength = LINELENGTH(dpP0, dpP1)
                gdBStartButton = dpP0.Y
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                dpP0.X = -gdBodyWidth
                dpP0.Y = TopLDart.Y
                dpP1.X = -gdBodyWidth - BExtension
                dpP1.Y = TopLDart.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth - BExtension
                dpP1.Y = BackFinLength
                DrawHemline(dpP0, dpP1)
                dpP0.X = -gdBodyWidth - BExtension
                dpP0.Y = TopLDart.Y
                dpP1.X = -gdBodyWidth - BExtension
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = -gdBodyWidth - BExtension - udtSetting.SeamAll
                    dpP0.Y = BackFinLength
                    dpP1.X = -gdBodyWidth - BExtension - udtSetting.SeamAll
                    dpP1.Y = BackFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BackFinLength - HemAllowance
                    dpP1.X = -gdBodyWidth - BExtension - udtSetting.SeamAll
                    dpP1.Y = BackFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            ' Other closures draw a plain edge at X=-gdBodyWidth; hem seam marks are skipped for
            ' garment type 1.
            Case Else

                dpP0.X = -gdBodyWidth
                dpP0.Y = TopLDart.Y
                dpP1.X = -gdBodyWidth
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)

                If giGarmentType <> 1 Then
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = -gdBodyWidth - udtSetting.SeamAll
                        dpP0.Y = BackFinLength
                        dpP1.X = -gdBodyWidth - udtSetting.SeamAll
                        dpP1.Y = BackFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BackFinLength - HemAllowance
                        dpP1.X = -gdBodyWidth - udtSetting.SeamAll
                        dpP1.Y = BackFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

        End Select
        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y
        AddLineBP(dpP0, TopLDart)

        AddLineBP(WaistLeftDart, TopLDart)
        FilledCircleMarking(WaistLeftDart)

        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = WaistLeftDart.Y
                        AddLineBP(WaistLeftDart, dpP0)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    AddLineBP(WaistLeftDart, dpP0)
                End If
        End Select


        ' The layer 106 and 105 side pieces are drawn the same way as in
        ' StraplessSheathFacingBack.
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        'strap

        dpP0.X = TopRDart.X + 0.25
        dpP0.Y = TopRDart.Y
        AddArcBP(TopRDart, dpP0, BArmDepth)
        AddLineBP(BArmDepth, Outfacing)

        Locate(TopRDart, WaistRightDart, udtSetting.FacingWidth,
            P0)
        AddLineBP(P0, TopRDart)

        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        AddArcBP(Outfacing, dpP0, P0)

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = P0.Y + 1
        DrawGrainline(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)


        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        AddArcBP(Outfacing, dpP0, P0)

        AddLineBP(Outfacing, BSideWaist)
        AddLineBP(WaistRightDart, P0)
        FilledCircleMarking(WaistRightDart)
        RectangleMarking(BSideWaist)

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = P0.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 1 Then
            Call SheathBackWaistDarts()
        End If

        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4       'princess
                        Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                    Case Else
                        AddLineBP(WaistRightDart, BSideWaist)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    AddLineBP(WaistRightDart, BSideWaist)
                End If
            Case Else
                Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End Select

        'label the two facing pieces and the two body pieces

        dpP0.X = -gdBodyWidth + 1 / 2
        dpP0.Y = BSideWaist.Y + 2
        ' "Back Facing" is written on layer 104, the only layer along X=-gdBodyWidth in this
        ' version.
        gsPieceName = "Back Facing"
        DrawText(dpP0, 104)

        dpP0.X = BSideWaist.X - 3
        dpP0.Y = Outfacing.Y + 1
        gsPieceName = "Side Back Facing"
        DrawText(dpP0, 106)

        dpP0.X = BSideWaist.X - 3
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back Lining"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack,
            True)

        If udtSetting.SeamAll > 0 Then AddSeams(105,
            colUSBack, True)

        If udtSetting.SeamAll > 0 Then AddSeams(106,
            colUSSBack, True)

        ' Same offsets as StraplessSheathFacingBack; 104 moves by the second offset with no lift.
        If (udtStyle.HemlineSweep = 2) Then
            XOffset = -(udtSetting.HemFlare * 3)
        Else
            XOffset = -10
        End If
        dpP0.X = XOffset
        dpP0.Y = 2

        SeparatePieces(106, dpP0)

        dpP0.X = XOffset
        dpP0.Y = 0

        SeparatePieces(105, dpP0)

        If (udtStyle.HemlineSweep = 2) Then
            XOffset = -(udtSetting.HemFlare * 4)
        Else
            XOffset = -13
        End If
        dpP0.X = XOffset
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' Draws only a neck facing for the stitched-pleats front: a shape from the neck point down to
    ''' CfNeckPt, FacingWidth deep, with a shoulder line FacingWidth long. No back is drawn here.
    ''' </summary>
    Friend Sub SheathStitchedPleatsFacingFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 13)
            '::: if the facing has been laid out in the body
            '::: then we only need to do the neck facing,
            '::: not the front, shoulder, or armscye areas

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2

            CfNeckPt.X = 0
            ' CfNeckPt sits 3 below Cf, lifted by twice BustAdj: Cf 15 and BustAdj 0.5 give Y 13.
            CfNeckPt.Y = udtMeas.Cf - 3 + BustAdj * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Neck Facing
            dpP1.X = gdpFNeckPt.X + 1
            ' A line runs from gdpFNeckPt across to 1 right of it at CfNeckPt's height, then on to
            ' CfNeckPt and down FacingWidth along X=0.
            dpP1.Y = CfNeckPt.Y

            AddLineBP(gdpFNeckPt, dpP1)
            dpP0.X = gdpFNeckPt.X + 1
            dpP0.Y = CfNeckPt.Y
            dpP1.X = 0
            dpP1.Y = CfNeckPt.Y
            AddLineBP(dpP0, CfNeckPt)
            dpP1.X = 0
            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
            AddLineBP(CfNeckPt, dpP1)
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderPt)

            AddLineBP(NeckPt, ShoulderPt)

            ' The lower edge runs from X=0 to 1 right of the shoulder point at FacingWidth below
            ' CfNeckPt, and the shoulder point drops to it.
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
            dpP1.X = ShoulderPt.X + 1
            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
            AddLineBP(dpP0, dpP1)

            dpP1.X = ShoulderPt.X + 1
            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
            AddLineBP(ShoulderPt, dpP1)

            dpP0.X = ShoulderPt.X + 1
            dpP0.Y = CfNeckPt.Y
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'Strapped Sheath Facing
    '***************************************************************
    Friend Sub StrappedSheathFacingFront()
        ' Draws the strapped front facing: StrappedFrontNecklines lays the neckline, then a line
        ' from ArmscyeTop to gdpFArmscyeInt, a StrapWidth stub, the lower armhole arc, a side edge
        ' FacingWidth deep and a lower edge by UClosure, then StrappedSheathFacingBack. The
        ' armhole lengths are stored in gdFArmTop, gdFArmBot and gdFArmLength.
        Try
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)
            '::: Chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' Depth is half of Cb in the strapped routines, not two thirds of Cf.
            Depth = udtMeas.Cb / 2
            ' Closures 0 and 5 end FacingWidth below FArmDepth; others take FrontFinLength from
            ' GetSkirtFinLength, passing 0 for the side lengths.
            Select Case udtStyle.UClosure
                Case 0, 5
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0)
            End Select

            ' SideDartAngle is not assigned in this routine, so StrappedFrontNecklines receives
            ' the module field's last value.
            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, 129, colFacingFront)
            GetLayer(iLayerNum, colLayerColor, 13)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop.Y is halfway from the shoulder to FArmDepth plus FChestLevel, e.g. 16 and
            ' 8 give 12 + FChestLevel.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 +
                udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            UArmMid.X = gdpFShldPt.X + 0.125
            UArmMid.Y = gdpFShldPt.Y - 0.75

            'Neckline arc
            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            ' gdFArmTop measures the arc from gdpFShldPt through UArmMid to ArmscyeTop without
            ' drawing it; only the line to gdpFArmscyeInt is drawn.
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UArmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y
            AddLineBP(gdpFArmscyeInt, dpP0)

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' gdFArmLength is the sum of the upper and lower arc lengths.
            gdFArmLength = gdFArmTop + gdFArmBot

            FilledRectangleMarking(ArmscyeTop)
            '********************************************************

            '******************************************************************************************************************************************************************************************************************
            'DRESS/SHEATH
            FSideWaist.X = FArmDepth.X
            ' FSideWaist is the foot of a side edge FacingWidth below FArmDepth.
            FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
            AddLineBP(FArmDepth, FSideWaist)

            Select Case udtStyle.UClosure
                Case 0, 5
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else

                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FArmDepth.Y - udtSetting.FacingWidth
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

            End Select

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            ' StrappedSheathFacingBack runs inside this Try.
            StrappedSheathFacingBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the strapped back facing: StrappedBackNecklines lays the neckline, then the line from
    ''' gdpBArmscyeInt to ArmscyeTop, a StrapWidth stub, the lower armhole arc, a side edge and a
    ''' lower edge by BClosure, storing arc lengths in gdBArmTop, gdBArmBot and gdBArmLength. With
    ''' no Try, errors reach StrappedSheathFacingFront's handler when called from there.
    ''' </summary>
    Friend Sub StrappedSheathFacingBack()
        Call GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' GetBackSideWaist sets BSideWaist, which CalcBackArmDepth then uses with
        ' gdFSideseamLength.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist,
        BArmDepth)
        ' BClosure 0 or 1 stops FacingWidth below BArmDepth; others take BackFinLength from
        ' GetSkirtFinLength.
        Select Case udtStyle.BClosure
            Case 0, 1
                BackFinLength = BArmDepth.Y - udtSetting.FacingWidth
            Case Else
                Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0)
        End Select
        HemAllowance = udtSetting.SeamAll
        '******************************************************************************************************************************************************************************************************************

        'Call to Neckline Subroutine
        StrappedBackNecklines(BackFinLength, 139, colFacingBack)

        GetLayer(iLayerNum, colLayerColor, 15)

        'top of the armhole
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'shoulder length
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        '******************************************************************
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ' Mirror of the front: ArmscyeTop is BChestWidth in from 0.25 left of UArmMid, halfway
        ' down to BArmDepth plus BChestLevel.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 +
            udtSetting.BChestLevel

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UArmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        'Side Back Armhole
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' BArmDepth.X is reset to the back chest just before the lower arc, so any X change from
        ' CalcBackArmDepth is dropped while its Y is kept.
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        ' gdBArmLength sums the upper and lower arc lengths.
        gdBArmLength = gdBArmTop + gdBArmBot

        FilledCircleMarking(ArmscyeTop)
        '********************************************************

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(BArmDepth, BSideWaist)

        ' Closures 0 and 1 close with a bottom line to X=-gdBodyWidth; others add the FacingWidth
        ' strip down to BackFinLength.
        Select Case udtStyle.BClosure
            Case 0, 1 'straight, shaped
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
            Case Else
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BArmDepth.Y - udtSetting.FacingWidth
                dpP1.X = dpP0.X
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        ' The offset is (-BHip, 0), and gdBackXOffset keeps dpP0.X.
        dpP0.X = -BHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)
        gdBackXOffset = dpP0.X

    End Sub '***************************************************************

    'SARI STRAPLESS DRESS WITHOUT CF SEAM
    '***************************************************************
    Friend Sub SariStraplessFrontFacing()
        ' Draws the sari strapless front on layers 129 and 177: the X=0 piece with a V or round
        ' neck, right contour and right dart line, and the side piece with its armhole, left
        ' contour and left dart; then the empire waistline, seams, the move of 177 and an optional
        ' belt. No back is drawn, and with no Try, errors go to the caller.
        Dim ArcPt As Point2d
        Dim CenterTop As Point2d
        Dim SeamPt As Point2d
        Dim TmpRCF As Point2d
        Dim lReturn As Long
        Dim RCF As Double

        ' ULength is set to 3 in udtStyle itself, so the change outlasts this routine, before
        ' GetDressWaistLength runs.
        udtStyle.ULength = 3
        Call GetDressWaistLength(FrontFinLength, BackFinLength)

        BustCupAdjustment(BustAdj)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'Neck and shoulder line
        CalcNeckline()

        CalcNeckShoulderPoints(BustAdj)

        GetExtensions(FExtension, BExtension)

        ContourDist = GetContourDist()
        Depth = udtMeas.Cf / 3 * 2

        ' Unlike the other strapless fronts, RDartPt and LDartPt are lifted by twice BustAdj.
        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2

        '******************************************************************************************************************************************************************************************************************
        'DART point(s)

        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
            SideDartCenter, SideDartPt)

        ' CalcEmpireFrontDarts runs before WaistRightDart and WaistLeftDart are copied from
        ' gdpEmpireFRDart and gdpEmpireFLDart below.
        CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
            FSideWaist)

        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
        If udtStyle.FWaistStyle = 2 Then FrontFinLength = FrontFinLength + 1  ' longer waist for gathers or fullness
        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0

        ' This gdFSideseamLength is overwritten after the side dart turn further down, and that
        ' later value is what remains for SariStraplessBackFacing.
        gdFSideseamLength = LINELENGTH(dpP0, dpP1)

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth + BustAdj * 2
        Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5
        FArmDepth.Y = FArmDepth.Y + BustAdj * 2

        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y
        gdSloperYOffset = 0

        '*********************************************
        'Find the front contour points
        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y

        FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)
        Locate(TopBod, MidShlth, 1, TopBod)
        Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)

        Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        'find the center contour points
        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 1 / 8) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 1 / 8) / 2 + BustAdj * 2
        CenterContourAngle = CalcAngle(FUDartPoint, CTContour, CBContour)

        LegLength = LINELENGTH(RContour, FUDartPoint)
        ' CenterTop, the turned RContour, gives the top of the X=0 edge; neck depth is measured
        ' down from it.
        LinePt(FUDartPoint, RContour, LegLength, CenterContourAngle, CenterTop)

        'origin
        BRContour.X = FUDartPoint.X + (ContourDist) / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - (ContourDist) / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        'Center Front Length
        Select Case udtStyle.FNeckline
            ' Necklines 3 and 5 lower CfNeckPt by FNeckDepth from CenterTop; others leave it level
            ' with CenterTop.
            Case 3, 5
                CfNeckPt.X = 0
                CfNeckPt.Y = CenterTop.Y - udtSetting.FNeckDepth
            Case Else
                CfNeckPt.X = 0
                CfNeckPt.Y = CenterTop.Y
        End Select

        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 129, colFacingFront)

        '**********************************************************************************************************************************************
        'CF NECKLINE

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        Select Case udtStyle.FNeckline
            Case 3 ' vneck
                ' For closures 0 and 5 the V is drawn as markings; with a positive SeamAll, both
                ' ends are moved SeamAll along the V and SeamAll off it with opposite gdRAngle
                ' signs, and that offset line is crossed with the X=0 segment from 0 to 20 to end
                ' the CF mark.
                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawMarkings(CenterTop, CfNeckPt)
                    If udtSetting.SeamAll > 0 Then
                        'left
                        Locate(CenterTop, CfNeckPt, udtSetting.SeamAll, P0)
                        'right
                        Locate(CfNeckPt, CenterTop, udtSetting.SeamAll, P1)
                        LinePt(CenterTop, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                        'line intersect using sewingwidth
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20
                        FindInt(dpP0, dpP1, P0, P1, Int1)

                        Call DrawMarkings(P0, Int1)
                        Call DrawCF(CfNeckPt, Int1)
                        dpP0.X = RDartPt.X
                        dpP0.Y = RDartPt.Y + 0.25
                        ' TmpRCF is SeamAll from CenterTop toward the notch, turned off by
                        ' -gdRAngle, and a marking joins P0 to it.
                        LocatePtArc(RDartPt, dpP0, CenterTop, 2, TopNt)
                        Locate(CenterTop, TopNt, udtSetting.SeamAll, TmpRCF)
                        LinePt(CenterTop, TmpRCF, udtSetting.SeamAll, -gdRAngle, TmpRCF)
                        Call DrawMarkings(P0, TmpRCF)
                    End If
                Else
                    AddLineBP(CenterTop, CfNeckPt)
                End If
            Case 5   'round neck
                'round neck, center front length, and shoulder line
                If udtSetting.FNeckDepth < 4 Then
                    ' Necklines under 4 deep bend through 0.25 right of CenterTop; deeper ones
                    ' through 0.25 above CfNeckPt.
                    dpP1.X = CenterTop.X + 0.25
                    dpP1.Y = CenterTop.Y
                Else
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + 0.25
                End If

                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawArcMarkings(CenterTop, dpP1, CfNeckPt)

                    ' The round neck seam offset uses LocatePtArc and LinePt like the V case, but
                    ' FindArcInt crosses X=0 with an arc through P2, SeamPt and P0, and the CF
                    ' mark stops at that crossing.
                    If udtSetting.SeamAll > 0 Then
                        'left
                        Call LocatePtArc(CenterTop, dpP1, CfNeckPt, udtSetting.SeamAll, P0)
                        'right
                        Call LocatePtArc(CfNeckPt, dpP1, CenterTop, udtSetting.SeamAll, P1)
                        LinePt(CenterTop, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P2)


                        LinePt(P0, CenterTop, udtSetting.SeamAll, gdRAngle, SeamPt)
                        'arc line intersect using sewingwidth
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20
                        FindArcInt(dpP0, dpP1, P2, SeamPt, P0, Int1, ArcPt, lReturn)
                        Call DrawArcMarkings(P0, SeamPt, Int1)
                        Call DrawCF(CfNeckPt, Int1)
                        dpP0.X = RDartPt.X
                        dpP0.Y = RDartPt.Y + 0.25
                        LocatePtArc(RDartPt, dpP0, CenterTop, 2, TopNt)
                        Locate(CenterTop, TopNt, udtSetting.SeamAll, TmpRCF)
                        LinePt(CenterTop, TmpRCF, udtSetting.SeamAll, -gdRAngle, TmpRCF)
                        Call DrawMarkings(P0, TmpRCF)
                    End If
                Else
                    AddArcBP(CenterTop, dpP1, CfNeckPt)
                End If

            ' Other necklines draw a line from X=0 at CenterTop's height to CenterTop.
            Case Else
                dpP0.X = 0
                dpP0.Y = CenterTop.Y
                AddLineBP(dpP0, CenterTop)
        End Select

        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, CenterTop, 2, TopNt)

        FilledRectangleMarking(TopNt)
        AddLineBP(CenterTop, TopNt)

        ' RCF, the length from CenterTop to the right top notch, is reused on the side piece to
        ' put LContour the same distance from its notch.
        RCF = LINELENGTH(CenterTop, TopNt)

        'right bottom dart point
        Locate(FUDartPoint, WaistRightDart, 2, BotNt)
        'this needs the compensation because of linesewing
        Locate(FUDartPoint, WaistRightDart, 3, P0)
        P0.X = P0.X + 0.188

        FilledRectangleMarking(BotNt)

        'draw the contour
        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y - 0.25
        AddArcBP(TopNt, dpP0, BotNt)

        ' The right contour ends in a straight line to WaistRightDart rather than the BRContour
        ' dart line of the other strapless fronts.
        AddLineBP(WaistRightDart, BotNt)

        'on SIDE FRONT
        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)


        ' LContour and FArmDepth are turned about FUDartPoint by SideDartAngle before the side
        ' piece is drawn.
        LegLength = LINELENGTH(LContour, FUDartPoint)
        LinePt(FUDartPoint, LContour, LegLength, SideDartAngle, LContour)

        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

        AddLineBP(FArmDepth, FSideWaist)
        ' gdFSideseamLength is set again from the turned FArmDepth, replacing the earlier value.
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = 0
        RectangleMarking(FSideWaist)
        dpP0.X = LDartPt.X
        dpP0.Y = LDartPt.Y + 0.25
        LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

        If TopNt.Y < LDartPt.Y Then
            LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)
        End If
        FilledRectangleMarking(TopNt)
        ' LContour is moved to RCF from TopNt, so both top edges from notch to corner have the
        ' same length.
        Locate(TopNt, LContour, RCF, LContour)
        AddLineBP(LContour, TopNt)

        Locate(LContour, FArmDepth, 0.25, P0)
        P0.Y = P0.Y + 0.05

        AddArcBP(FArmDepth, P0, LContour)
        '***************************************************************
        '***************************************************************
        'left side bottom notch - needs the compensation because of linesewing
        Locate(FUDartPoint, WaistLeftDart, 2, BotNt)
        Locate(FUDartPoint, WaistLeftDart, 3, P0)
        P0.X = P0.X - 0.188
        Locate(BotNt, WaistLeftDart, 0.25, P0) ' extend the waistline for repeating seam
        LinePt(BotNt, P0, 0.25, -gdRAngle, P0) ' for the repeat seamline
        'left side bottom notch

        FilledRectangleMarking(BotNt)

        'draw the arc

        Locate(LDartPt, BotNt, 0.25, P0)

        dpP0.X = P0.X + 0.01
        dpP0.Y = P0.Y
        AddArcBP(TopNt, dpP0, BotNt)
        ' BLContour.Y is set to the waist dart's Y before EmpireSariPrincessFrontWaistline
        ' receives it.
        BLContour.Y = WaistLeftDart.Y
        AddLineBP(BotNt, WaistLeftDart)

        '****************************************************************************************************************************************************************************************************************

        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FArmDepth.Y
        dpP1.X = FSideWaist.X + 2
        dpP1.Y = FSideWaist.Y + 1
        DrawGrainline(dpP0, dpP1)
        gsPieceName = "Front"
        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = FSideWaist.Y + 3
        DrawStyleText(dpP0, 129)

        gsPieceName = "Side Front"
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FSideWaist.Y + 3
        DrawText(dpP0, 177)

        Call EmpireSariPrincessFrontWaistline(FrontFinLength, BLContour,
            BRContour)

        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront,
            True)

        If udtSetting.SeamAll > 0 Then AddSeams(177,
            colFacingSideFront, True)

        ' GetSeparatePiecesFrontOffset supplies the offset for moving the side piece; layer 129 is
        ' not moved.
        Call GetSeparatePiecesFrontOffset(dpP0)

        SeparatePieces(177, dpP0)
        ' The belt is only drawn when BeltedFront is set.
        If udtStyle.BeltedFront Then
            SariBeltFront(FrontFinLength)
        End If

    End Sub

    ''' <summary>
    ''' Draws the sari strapless back on layers 139 and 178: a top line from X=-gdBodyWidth to
    ''' BUDartPoint, an arc to BArmDepth, the side seam, then the empire back waistline, seams,
    ''' separation and optional belt. BArmDepth is placed gdFSideseamLength from BSideWaist, a
    ''' global set by an earlier routine such as SariStraplessFrontFacing; there is no Try.
    ''' </summary>
    Friend Sub SariStraplessBackFacing()
        Dim CbTop As Point2d

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = GetBackDartWidth(BWaist, BHip)


        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' BArmDepth is set, handed to CalcEmpireBackDarts, then rebuilt from the same chest and
        ' side-seam values, so any change that call makes to it is dropped.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip,
                            BSideWaist)

        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' BWaistStyle 2 lengthens BackFinLength by 1, as FWaistStyle 2 does at the front.
        If udtStyle.BWaistStyle = 2 Then BackFinLength = BackFinLength + 1

        ' The waist dart legs are read from gdpEmpireBRDart and gdpEmpireBLDart after
        ' CalcEmpireBackDarts has run.
        WaistRightDart.X = gdpEmpireBRDart.X
        WaistRightDart.Y = gdpEmpireBRDart.Y
        WaistLeftDart.X = gdpEmpireBLDart.X
        WaistLeftDart.Y = gdpEmpireBLDart.Y

        ' CbTop is at X=-gdBodyWidth level with BUDartPoint; BExtension is not set in this routine
        ' and keeps its module value.
        CbTop.X = -gdBodyWidth
        CbTop.Y = BUDartPoint.Y
        DrawAlternateCenterBack(CbTop, BackFinLength, BExtension, 139,
                                colFacingBack)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        AddLineBP(CbTop, BUDartPoint)

        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        '******************************************************************************************************************************

        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y
        ' BArmDepth is placed a third time, again gdFSideseamLength from BSideWaist.
        Locate(BSideWaist, dpP0, gdFSideseamLength, BArmDepth)
        dpP0.X = BUDartPoint.X + 1 / 4
        dpP0.Y = BUDartPoint.Y
        AddArcBP(BUDartPoint, dpP0, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        RectangleMarking(BSideWaist)

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BSideWaist.Y + 1

        DrawGrainline(dpP0, dpP1)


        dpP0.X = -gdBodyWidth + 1
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Center Back"
        DrawText(dpP0, 139)

        dpP0.X = BSideWaist.X - 3
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 178)

        Call EmpireSariPrincessBackWaistline(BackFinLength)

        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack,
            True)

        If udtSetting.SeamAll > 0 Then AddSeams(178, colFacingSideBack,
            True)

        Call GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(178, dpP0)

        ' Layer 139 is moved 3 further left than the offset dpP0 holds after the side piece is
        ' moved.
        dpP0.X = dpP0.X - 3
        SeparatePieces(139, dpP0)
        If udtStyle.BeltedFront Then
            SariBeltBack(BackFinLength)
        End If

    End Sub
End Module
