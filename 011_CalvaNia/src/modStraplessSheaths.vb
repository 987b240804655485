''' <summary>
''' Drafts strapless bodice pattern pieces for sheath, dress and sari styles on numbered CAD layers:
''' center front 100, bra bottom 101, side front 102, bra top 103, center back 104 and side back
''' 105. Each front routine reads the measurements, builds bust contour, dart and notch points
''' around FUDartPoint in the shared module fields, draws the edges, adds seams and moves the side
''' pieces apart. The front routines store the drawn front side seam length in gdFSideseamLength,
''' and the back routines use it to place the back armhole-depth point, so a front routine must run
''' before its back routine. Most fronts call their matching back routine at the end; the two sari
''' front routines do not, and SariStraplessBack also reads BExtension left by an earlier
''' GetExtensions call. GetContourDist turns the chest and under-bust measurements into the spacing
''' used for every bust contour.
''' </summary>
Module modStraplessSheaths
    ''' <summary>
    ''' Scratch points reused by every routine for line ends, arc middle points and intersection
    ''' lines; each block assigns both coordinates before passing them on.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Chest widths filled by GetChest; FChest also sets the front armhole-depth X in the sheath
    ''' and dress fronts.
    ''' </summary>
    Dim FChest As Double
    ''' <summary>
    ''' Two thirds of udtMeas.Cf, recomputed in every routine; for example Cf 15 gives Depth 10, the
    ''' base height of the armhole-depth points.
    ''' </summary>
    Dim Depth As Double
    ''' <summary>
    ''' Several front routines reset this to (-(FHip - 0.75), 0) after CalcSheathSideBustDart has
    ''' filled it.
    ''' </summary>
    Dim FSideWaist As Point2d 'Sideseam
    Dim BSideWaist As Point2d 'Sideseam
    Dim FExtension As Double
    ''' <summary>
    ''' Upper and lower front dart points from GetFrontDartPoint; FUDartPoint is the pivot for every
    ''' rotation of contour, side and armhole points in the front routines.
    ''' </summary>
    Dim FUDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim BLDartPoint As Point2d
    ''' <summary>
    ''' Midpoint of the front neck and shoulder points; the line from it to FUDartPoint is
    ''' intersected with a horizontal through FArmDepth to find TopBod.
    ''' </summary>
    Dim MidShlth As Point2d
    ''' <summary>
    ''' Back armhole-depth point; the back routines place it at gdFSideseamLength from the side
    ''' waist so the back side seam matches the front one.
    ''' </summary>
    Dim BArmDepth As Point2d
    Dim CfNeckPt As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    ''' <summary>
    ''' Distance reused to keep a point's distance from FUDartPoint while LinePt swings it to a new
    ''' angle.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' Intersection results from FindInt and FindArcInt; Int1 marks where a seam offset line
    ''' crosses the center front or where the back dart line crosses the armhole-depth line.
    ''' </summary>
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim FrontFinLength As Double
    Dim FArmDepth As Point2d
    ''' <summary>
    ''' Back waist dart width from GetBackDartWidth; the back waist dart points sit half of it
    ''' either side of BLDartPoint.X.
    ''' </summary>
    Dim BWDart As Double
    Dim BExtension As Double
    ''' <summary>
    ''' Tops of the back waist dart legs, 0.375 either side of Int1, so the dart is 0.75 wide at the
    ''' top before TopLDart is moved to equalise the legs.
    ''' </summary>
    Dim TopLDart As Point2d
    Dim TopRDart As Point2d
    Dim BotLDart As Point2d
    Dim BotRDart As Point2d
    ''' <summary>
    ''' Side bust dart points, all written by CalcSheathSideBustDart together with FSideWaist and
    ''' FArmDepth.
    ''' </summary>
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim BChest As Double
    Dim BustPt As Point2d
    Dim FWDart As Double
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    ''' <summary>
    ''' Cup adjustment from BustCupAdjustment; it is always doubled when added, so BustAdj 0.25
    ''' lifts a point by 0.5.
    ''' </summary>
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim TopBod As Point2d
    ''' <summary>
    ''' Bust contour points: RContour and LContour sit ContourDist / 2 from TopBod on either side,
    ''' BRContour and BLContour sit ContourDist / 2 either side of FUDartPoint and BustRadius below
    ''' it, and CTContour and CBContour lie on the center front line X = 0.
    ''' </summary>
    Dim RContour As Point2d
    Dim LContour As Point2d
    Dim BLContour As Point2d
    Dim BRContour As Point2d
    Dim CTContour As Point2d
    Dim CBContour As Point2d
    ''' <summary>
    ''' Angle at FUDartPoint between SideTop and SideBottom; the side-front routines swing LContour
    ''' and FArmDepth about FUDartPoint by it.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim CenterContourAngle As Double
    ''' <summary>
    ''' Bust contour spacing from GetContourDist, between 0.625 and 1.5.
    ''' </summary>
    Dim ContourDist As Double
    ''' <summary>
    ''' Points 0.25 either side of FUDartPoint.X and BustAdj * 2 above it; the top notches are found
    ''' on arcs that start here.
    ''' </summary>
    Dim RDartPt As Point2d
    Dim LDartPt As Point2d
    ''' <summary>
    ''' Notch points on the princess seams, marked with filled rectangles; TopNt and BotNt are
    ''' reused for the right and then the left side.
    ''' </summary>
    Dim TopNt As Point2d
    Dim BotNt As Point2d
    ''' <summary>
    ''' Waist dart ends on the center front or center back piece (right) and on the side piece
    ''' (left).
    ''' </summary>
    Dim WaistRightDart As Point2d
    Dim WaistLeftDart As Point2d
    ''' <summary>
    ''' Lengths of the side edges of the bra top and bra bottom; in StraplessSheathBraTopFront and
    ''' StraplessDressBraTopFront they are subtracted from gdFSideseamLength to place BraBotPt, and
    ''' in SariBraTopFront they are added into it.
    ''' </summary>
    Dim TopSideLen As Double
    Dim BotSideLen As Double
    ''' <summary>
    ''' Center front corners of the bra pieces, 1 above CTContour and 1 below CBContour.
    ''' </summary>
    Dim CBraTop As Point2d
    Dim CBraBot As Point2d
    Dim BraBotPt As Point2d
    ''' <summary>
    ''' Angles at FUDartPoint between LContour and RContour (top) and between BLContour and
    ''' BRContour (bottom), used to swing the bra side points.
    ''' </summary>
    Dim TopAngle As Double
    Dim BotAngle As Double
    ''' <summary>
    ''' Hem allowance used by the bra-top fronts when drawing the hemline seam marks; set per
    ''' garment type.
    ''' </summary>
    Dim HemAllowance As Double
    ''' <summary>
    ''' Finished lengths from GetSkirtFinLength, GetDressWaistLength or GetEmpireFinLength; they set
    ''' where hem marks and grainline ends go.
    ''' </summary>
    Dim BackFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double

    ''' <summary>
    ''' Draws the strapless sheath front as a center front piece (layer 100) and a side front piece
    ''' (layer 102) split along a princess seam through the bust, then calls StraplessSheathBack
    ''' with the drawn side seam length. Points are built in order: measurements, dart and contour
    ''' points, neckline, right princess seam with waist dart, then the side front rotated by the
    ''' side dart angle, skirt, labels, seams and piece separation.
    ''' </summary>
    Friend Sub StraplessSheathFront()
        Dim dpPBArmDepth As New Point2d
        Dim dpNeckPoint As New Point2d
        Dim dpRTopNt As New Point2d
        Dim Quad As Long = 0
        Dim YLength As Double = 0

        ' All measurement fetches come first because every point below derives from them;
        ' BustCupAdjustment runs before CalcNeckShoulderPoints, which takes BustAdj.
        GetExtensions(FExtension, BExtension)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call BustCupAdjustment(BustAdj)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call CalcNeckline()
        Call CalcNeckShoulderPoints(BustAdj)
        FWDart = GetFrontDartWidth(FWaist, FHip)
        ContourDist = GetContourDist()
        ' Garment type 1 uses no hem allowance.
        If giGarmentType = 1 Then HemAllowance = 0
        gdSloperYOffset = 0
        Depth = udtMeas.Cf / 3 * 2

        ' With FUDartPoint (-4, 10) and BustAdj 0.25, RDartPt is (-4.25, 10.5) and LDartPt is
        ' (-3.75, 10.5).
        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2
        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

        ' First estimate of the side seam from (-FChest, Depth) to the back hip side; it is
        ' replaced further down by the length of the side seam actually drawn.
        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0
        gdFSideseamLength = LINELENGTH(dpP0, dpP1)

        ' FArmDepth starts at chest width and Depth + 2 * BustAdj - Armdrop, is moved by Locate
        ' with distance 0.5 toward FSideWaist, shifted 0.5 right, then raised by another 2 *
        ' BustAdj.
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth + BustAdj * 2 - udtSetting.Armdrop
        Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5
        FArmDepth.Y = FArmDepth.Y + BustAdj * 2

        ' Waist dart ends straddle FUDartPoint.X by half the dart width; FUDartPoint.X -4 and
        ' FWDart 1 give -3.5 and -4.5.
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0

        ' TopBod is where the line from MidShlth to FUDartPoint crosses the horizontal through
        ' FArmDepth, then moved by Locate with distance 1 toward MidShlth.
        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y
        FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)
        Locate(TopBod, MidShlth, 1, TopBod)
        ' P0 lies ContourDist / 2 from TopBod toward FUDartPoint; LinePt swings that leg by
        ' -gdRAngle and +gdRAngle to give LContour and RContour on either side of TopBod.
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        ' The center contour points are spread (ContourDist - 0.125) apart and lifted by 2 *
        ' BustAdj; FUDartPoint.Y 10, ContourDist 1, BustAdj 0.25 give CTContour.Y 10.9375 and
        ' CBContour.Y 10.0625.
        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2

        ' RContour is swung about FUDartPoint by the center contour angle at the same distance;
        ' the result, dpPBArmDepth, is the top corner of the center front edge.
        CenterContourAngle = CalcAngle(FUDartPoint, CTContour, CBContour)
        LegLength = LINELENGTH(RContour, FUDartPoint)
        LinePt(FUDartPoint, RContour, LegLength, CenterContourAngle, dpPBArmDepth)

        ' FUDartPoint (-4, 10), ContourDist 1 and BustRadius 2.5 give BRContour (-3.5, 7.5) and
        ' BLContour (-4.5, 7.5).
        BRContour.X = FUDartPoint.X + ContourDist / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - ContourDist / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        gActiveCAD.SetLayer(-1, 100)

        gActiveCAD.SetColor(-1, colUFront)

        ' Neckline styles 3 and 5 lower the center front neck point by FNeckDepth; every other
        ' style keeps it level with dpPBArmDepth.
        Select Case udtStyle.FNeckline

            Case 3, 5
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y - udtSetting.FNeckDepth

            Case Else
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y

        End Select

        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)

        Select Case udtStyle.FNeckline

            Case 3, 5
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y - udtSetting.FNeckDepth

            Case Else
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y

        End Select

        ' TopNt is needed inside the neckline seam branches, so it is located on the arc from
        ' RDartPt at distance 2 before the Select and located again with the same inputs
        ' afterwards.
        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, dpPBArmDepth, 2, TopNt)

        ' Style 3 draws a straight neckline, style 5 an arc, and any other style a horizontal top
        ' edge to the center front; only closures 0 and 5 get marking lines and seam offsets
        ' instead of a boundary edge.
        Select Case udtStyle.FNeckline

            Case 3

                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawMarkings(dpPBArmDepth, CfNeckPt)

                    ' The seam line is built by taking points SeamAll in from each end, pushing
                    ' them SeamAll outward with opposite right-angle turns, and intersecting that
                    ' offset line with the center front line X = 0 running from Y 0 to 20.
                    If udtSetting.SeamAll > 0 Then

                        Call Locate(dpPBArmDepth, CfNeckPt, udtSetting.SeamAll, P0)
                        Call Locate(CfNeckPt, dpPBArmDepth, udtSetting.SeamAll, P1)
                        LinePt(dpPBArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20
                        FindInt(dpP0, dpP1, P0, P1, Int1)

                        Call DrawMarkings(P0, Int1)
                        Call DrawCF(CfNeckPt, Int1)

                        ' dpRTopNt is SeamAll along the top edge toward TopNt and pushed SeamAll
                        ' out, closing the seam line at the princess seam end.
                        Call Locate(dpPBArmDepth, TopNt, udtSetting.SeamAll, dpRTopNt)
                        LinePt(dpPBArmDepth, dpRTopNt, udtSetting.SeamAll, -gdRAngle, dpRTopNt)
                        Call DrawMarkings(P0, dpRTopNt)
                    End If 'seams

                Else
                    Call AddLineBP(dpPBArmDepth, CfNeckPt)
                End If

            Case 5

                ' The arc middle point depends on neck depth: below 4 it is 0.25 right of the top
                ' corner, otherwise 0.25 above the center front neck point; FNeckDepth 3 takes the
                ' first branch.
                If udtSetting.FNeckDepth < 4 Then
                    dpP1.X = dpPBArmDepth.X + 0.25
                    dpP1.Y = dpPBArmDepth.Y

                Else
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + 0.25
                End If

                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawArcMarkings(dpPBArmDepth, dpP1, CfNeckPt)

                    ' For the arc neckline the offset is built from points SeamAll along the arc
                    ' from each end, pushed out in opposite directions, with a third point pushed
                    ' out from the top corner as the arc middle; FindArcInt then meets that arc
                    ' with the center front line.
                    If udtSetting.SeamAll > 0 Then

                        'creates new starting point for seam

                        LocatePtArc(dpPBArmDepth, dpP1, CfNeckPt, udtSetting.SeamAll, P0)
                        LocatePtArc(CfNeckPt, dpP1, dpPBArmDepth, udtSetting.SeamAll, P1)
                        LinePt(dpPBArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P2)

                        LinePt(P0, dpPBArmDepth, udtSetting.SeamAll, gdRAngle, dpNeckPoint)
                        dpP0.X = 0
                        dpP0.Y = 0
                        'finds where extended waist & sideseam intersect
                        dpP1.X = 0
                        dpP1.Y = 20

                        FindArcInt(dpP0, dpP1, P2, dpNeckPoint, P0, Int1, Int2, Quad)

                        Call DrawArcMarkings(P0, dpNeckPoint, Int1)
                        Call DrawCF(CfNeckPt, Int1)

                        Call Locate(dpPBArmDepth, TopNt, udtSetting.SeamAll, dpRTopNt)
                        LinePt(dpPBArmDepth, dpRTopNt, udtSetting.SeamAll, -gdRAngle, dpRTopNt)
                        Call DrawMarkings(P0, dpRTopNt)
                    End If  'seams

                Else
                    Call AddArcBP(dpPBArmDepth, dpP1, CfNeckPt)
                End If

            Case Else
                dpP0.X = 0
                dpP0.Y = dpPBArmDepth.Y
                Call AddLineBP(dpP0, dpPBArmDepth)

        End Select

        ' DrawBustPt is given BustAdj.
        Call DrawBustPt(BustAdj)

        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, dpPBArmDepth, 2, TopNt)

        ' The top notch is marked and joined to the top corner; its distance from dpPBArmDepth,
        ' YLength, later sets how far LContour sits from the left notch so both top edges match.
        Call FilledRectangleMarking(TopNt)
        Call AddLineBP(dpPBArmDepth, TopNt)

        'picks up offset from armdepth to topnt
        YLength = LINELENGTH(dpPBArmDepth, TopNt)

        ' BotNt is 2 along the leg from FUDartPoint toward the right waist dart end.
        Call Locate(FUDartPoint, WaistRightDart, 2, BotNt)

        Call Locate(FUDartPoint, WaistRightDart, 3, P0)
        P0.X = P0.X + 0.188

        Call FilledRectangleMarking(BotNt)
        ' The princess curve from TopNt to BotNt bends through a point 0.05 left of and 0.25 below
        ' TopNt.
        dpP0.X = TopNt.X - 0.05
        dpP0.Y = TopNt.Y - 0.25
        Call AddArcBP(TopNt, dpP0, BotNt)

        ' The right seam continues straight from BotNt down to BRContour and then to the waist
        ' dart end.
        Call AddLineBP(BRContour, BotNt)
        Call AddLineBP(WaistRightDart, BRContour)

        Call FilledRectangleMarking(WaistRightDart)

        ' A waist line across the center front piece is drawn for garment type 3 unless ULength is
        ' 4, and for garment type 5 only when ULength is 1.
        Select Case giGarmentType

            Case 3

                If udtStyle.ULength <> 4 Then
                    dpP0.X = 0
                    dpP0.Y = WaistRightDart.Y
                    Call AddLineBP(WaistRightDart, dpP0)
                End If

            Case 5

                If udtStyle.ULength = 1 Then
                    dpP0.X = 0
                    dpP0.Y = WaistRightDart.Y
                    Call AddLineBP(WaistRightDart, dpP0)
                End If

        End Select

        ' Garment type 1 gets sloper waist markings from the center front to the right dart end.
        If giGarmentType = 1 Then
            dpP0.X = 0
            dpP0.Y = 0
            gsPieceName = "Waist Line"
            Call DrawSloperMarkings(dpP0, WaistRightDart, dpP0.X - 2)
        End If

        ' The side front piece is drawn on layer 102.
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)

        ' LContour and FArmDepth are each swung about FUDartPoint by the side dart angle at their
        ' own distance.
        LegLength = LINELENGTH(LContour, FUDartPoint)
        LinePt(FUDartPoint, LContour, LegLength, SideDartAngle, LContour)
        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

        ' The side waist sits 0.75 in from the front hip width; FHip 10 puts it at X -9.25.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0

        Call AddLineBP(FArmDepth, FSideWaist)
        ' The drawn side seam length replaces the estimate and is passed to StraplessSheathBack at
        ' the end.
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = 0

        Call RectangleMarking(FSideWaist)
        Call AddLineBP(WaistLeftDart, BLContour)

        Call FilledRectangleMarking(WaistLeftDart)

        dpP0.X = LDartPt.X
        dpP0.Y = LDartPt.Y + 0.25
        ' The left notch is found at distance 2 on the arc from LDartPt; when that lands below
        ' LDartPt the call is repeated with -2.
        Call LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

        If TopNt.Y < LDartPt.Y Then
            Call LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)

        End If

        Call FilledRectangleMarking(TopNt)

        ' LContour is placed YLength from TopNt along the line toward it, so this top edge matches
        ' the center front top edge.
        Locate(TopNt, LContour, YLength, LContour)
        Call AddLineBP(LContour, TopNt) 'amount from center back to armdepth pt Y dir

        ' The armhole-side arc from FArmDepth to LContour bends through a point 0.25 from LContour
        ' toward FArmDepth, lifted 0.05.
        Call Locate(LContour, FArmDepth, 0.25, P0)  'amount from center back to armdepth pt Y dir
        P0.Y = P0.Y + 0.05
        Call AddArcBP(FArmDepth, P0, LContour)


        ' The left bottom notch is 2 along the leg toward the left waist dart end, mirroring the
        ' right side.
        Call Locate(FUDartPoint, WaistLeftDart, 2, BotNt)

        Call Locate(FUDartPoint, WaistLeftDart, 3, P0)
        P0.X = P0.X - 0.188
        Call Locate(BotNt, WaistLeftDart, 0.25, P0)
        Call LinePt(BotNt, P0, 0.25, -gdRAngle, P0)
        Call FilledRectangleMarking(BotNt)
        ' The left princess curve bends 0.05 right of the notch, mirroring the 0.05 left used on
        ' the right.
        dpP0.X = TopNt.X + 0.05
        dpP0.Y = TopNt.Y - 0.25
        Call AddArcBP(TopNt, dpP0, BotNt)

        Call AddLineBP(BotNt, BLContour)

        If giGarmentType = 1 Then
            gsPieceName = "Waist Line"
            Call DrawSloperMarkings(WaistLeftDart, FSideWaist, dpP0.X - 2)
        End If

        ' The grainline runs 2 inside the side waist, from 2 below FArmDepth to FrontFinLength +
        ' 1.
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = FSideWaist.X + 2
        dpP1.Y = FrontFinLength + 1
        Call DrawGrainline(dpP0, dpP1)
        ' Extra torso darts are added only when more than one is requested, and garment type 5
        ' gets no skirt.
        If udtStyle.NumFTorsoDarts > 1 Then Call SheathFrontWaistDarts()
        If giGarmentType <> 5 Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

        ' Labels: "Front" on layer 100 beside the dart, "Side Front" on layer 102 beside the side
        ' waist.
        gsPieceName = "Front"
        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = FSideWaist.Y + 3
        Call DrawStyleText(dpP0, 100)
        gsPieceName = "Side Front"
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FSideWaist.Y + 3
        Call DrawText(dpP0, 102)

        ' Seam allowances are added to each layer only when SeamAll is positive and the garment is
        ' not type 5.
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        ' The side front is moved apart by the front offset before the back is drawn from the
        ' final side seam length.
        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)
        Call StraplessSheathBack(gdFSideseamLength)
    End Sub
    ''' <summary>
    ''' Draws the strapless sheath back as center back (layer 104) and side back (layer 105) pieces
    ''' divided by a waist dart, with the side seam sized to the front side seam length passed in.
    ''' </summary>
    Friend Sub StraplessSheathBack(ByVal gdFSideseamLength As Double)
        Dim dpPBArmDepth As New Point2d


        ' The back re-reads the measurements itself and does not depend on the front's values for
        ' them.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Garment type 1 has no hem allowance; type 3 uses SeamAll, and with ULength 3 all four
        ' finished lengths become RaiseWaist.
        Select Case giGarmentType

            Case 1
                HemAllowance = 0

            Case 3

                If udtStyle.ULength = 3 Then
                    FrontFinLength = udtSetting.RaiseWaist
                    BackFinLength = udtSetting.RaiseWaist
                    SideFrontFinLength = udtSetting.RaiseWaist
                    SideBackFinLength = udtSetting.RaiseWaist
                End If

                HemAllowance = udtSetting.SeamAll
        End Select

        Depth = udtMeas.Cf / 3 * 2
        ' BArmDepth starts at the back chest width less 0.5 from the body width at Depth -
        ' Armdrop; gdBodyWidth 20 and BChest 9 give X -11.5.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth - udtSetting.Armdrop
        ' A point at the back waist plus dart width, 0.375 in, is the start from which BArmDepth
        ' is placed gdFSideseamLength away.
        dpP1.X = -(gdBodyWidth - BWDart - BWaist + 0.375)
        dpP1.Y = 0
        Call Locate(dpP1, BArmDepth, gdFSideseamLength, BArmDepth)

        ' gdBodyWidth 20 and BHip 10 put the back side waist at X -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        WaistRightDart.X = BLDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        WaistLeftDart.X = BLDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0

        ' Int1 is where the vertical through BLDartPoint meets the line from (-gdBodyWidth,
        ' BArmDepth.Y - 1) to BArmDepth; the dart tops are 0.375 either side of it along that
        ' line.
        dpP0.X = BLDartPoint.X
        dpP0.Y = Depth - 1
        dpP1.X = BLDartPoint.X
        dpP1.Y = -udtSetting.LBDartLength
        P0.X = -gdBodyWidth
        P0.Y = BArmDepth.Y - 1
        P1.X = BArmDepth.X
        P1.Y = BArmDepth.Y

        FindInt(dpP0, dpP1, P0, P1, Int1)

        Call Locate(Int1, P0, 0.375, TopLDart)
        Call Locate(Int1, P0, -0.375, TopRDart)

        ' TopLDart is moved so the left leg from WaistLeftDart has the same length as the right
        ' leg, which keeps both dart legs equal.
        LegLength = LINELENGTH(TopRDart, WaistRightDart)
        Call Locate(WaistLeftDart, TopLDart, LegLength, TopLDart)

        ' The center back top is level with the left dart top.
        dpPBArmDepth.X = -gdBodyWidth
        dpPBArmDepth.Y = TopLDart.Y

        'draws armdepth in line with top of left dart
        GetExtensions(FExtension, BExtension)
        Call DrawAlternateCenterBack(dpPBArmDepth, BackFinLength, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y
        Call AddLineBP(dpP0, TopLDart)
        Call AddLineBP(WaistLeftDart, TopLDart)

        ' Dart ends on the back are marked with filled circles.
        Call FilledCircleMarking(WaistLeftDart)
        If giGarmentType = 1 Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            gsPieceName = "Waist Line"
            Call DrawSloperMarkings(dpP0, WaistLeftDart, dpP0.X + 2)
        End If

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' BArmDepth is placed again at gdFSideseamLength from the hip-based side waist, so the
        ' side back seam equals the front side seam.
        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y
        Call Locate(BSideWaist, dpP0, gdFSideseamLength, BArmDepth)
        ' The top edge arcs from the right dart top to BArmDepth through a point 0.25 to its
        ' right.
        dpP0.X = TopRDart.X + 0.25
        dpP0.Y = TopRDart.Y
        Call AddArcBP(TopRDart, dpP0, BArmDepth)
        Call AddLineBP(BArmDepth, BSideWaist)
        Call AddLineBP(WaistRightDart, TopRDart)

        Call FilledCircleMarking(WaistRightDart)
        Call RectangleMarking(BSideWaist)
        If giGarmentType = 1 Then
            gsPieceName = "Waist Line"
            Call DrawSloperMarkings(WaistRightDart, BSideWaist, WaistRightDart.X + 2)
        End If
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 1
        Call DrawGrainline(dpP0, dpP1)
        ' Extra back darts only when more than one is requested, and garment type 5 gets no back
        ' skirt.
        If udtStyle.NumBTorsoDarts > 1 Then Call SheathBackWaistDarts()
        If giGarmentType <> 5 Then Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        dpP0.X = -gdBodyWidth + 1
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Center Back"
        Call DrawText(dpP0, 104)
        dpP0.X = BSideWaist.X - 3
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
        ' The side back moves by the back offset and the center back by 3 further left.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the sheath front as four pieces, bra top (103), bra bottom (101), side front (102) and
    ''' center front (100), with the side seam split among the bra top, bra bottom and side front,
    ''' then draws the back with the resulting side seam length.
    ''' </summary>
    Friend Sub StraplessSheathBraTopFront()
        Dim dpPBArmDepth As New Point2d

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        CalcNeckline()
        BustCupAdjustment(BustAdj)
        CalcNeckShoulderPoints(BustAdj)

        ' Garment type 7 uses HemWidth as hem allowance; every other type uses SeamAll.
        Select Case giGarmentType

            Case 7
                HemAllowance = udtSetting.HemWidth

            Case Else
                HemAllowance = udtSetting.SeamAll
        End Select

        BustCupAdjustment(BustAdj)

        ContourDist = GetContourDist()

        Depth = udtMeas.Cf / 3 * 2

        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2
        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0

        ' FArmDepth moves 0.5 toward SideTop and 0.5 right, SideTop moves 0.5 toward FUDartPoint,
        ' and their distance becomes the start length for the bra bottom side edge.
        Call Locate(FArmDepth, SideTop, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5

        Call Locate(SideTop, FUDartPoint, 0.5, SideTop)

        LegLength = LINELENGTH(FArmDepth, SideTop)

        ' BraBotPt sits the same LegLength from SideBottom toward the side waist, so the bra
        ' bottom side starts as long as the bra top side.
        Call Locate(SideBottom, FUDartPoint, 0.5, SideBottom)
        Call Locate(SideBottom, FSideWaist, LegLength, BraBotPt)

        ' The waist dart takes half of the hip-less-waist excess; FHip 10 and FWaist 7 give FWDart
        ' 1.125, ends 0.5625 either side.
        FWDart = (FHip - 0.75 - FWaist) / 2
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0

        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y
        FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

        Locate(TopBod, MidShlth, 1, TopBod)

        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2

        ' The bra pieces extend 1 beyond the center contour points on the center front line.
        CBraTop.X = 0
        CBraTop.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2 + 1
        CBraBot.X = 0
        CBraBot.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2 - 1
        BRContour.X = FUDartPoint.X + ContourDist / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - ContourDist / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        ' TopAngle and BotAngle are measured at FUDartPoint so the side points can be swung by the
        ' width of the upper and lower contour spreads.
        TopAngle = CalcAngle(FUDartPoint, LContour, RContour)
        BotAngle = CalcAngle(FUDartPoint, BLContour, BRContour)

        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)

        ' Bra top: an arc from its center front corner to RContour, the side bust arc back to
        ' CTContour, and a line to close at center front.
        dpP1.X = RContour.X + 0.25
        dpP1.Y = RContour.Y
        Call AddArcBP(CBraTop, dpP1, RContour)

        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y - 0.25
        dpP1.X = FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y - 0.25
        Call AddArcBP(dpP0, dpP1, CTContour) 'side bust arc

        Call AddLineBP(CTContour, CBraTop)

        Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, dpP0)
        gdFSideseamLength = LINELENGTH(dpP0, FSideWaist)

        ' SideTop and FArmDepth are swung about FUDartPoint by TopAngle, then FArmDepth is moved
        ' by Locate with distance 1 toward SideTop before the side edge is drawn and measured.
        LegLength = LINELENGTH(SideTop, FUDartPoint)
        Call LinePt(FUDartPoint, SideTop, LegLength, TopAngle, SideTop)
        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        Call LinePt(FUDartPoint, FArmDepth, LegLength, TopAngle, FArmDepth)
        Call Locate(FArmDepth, SideTop, 1, FArmDepth)
        Call AddLineBP(SideTop, FArmDepth)
        TopSideLen = LINELENGTH(SideTop, FArmDepth)

        ' LContour is raised 0.15 and used as the middle point of the top arc from FArmDepth to
        ' RContour.
        LContour.Y = LContour.Y + 0.15
        Call AddArcBP(FArmDepth, LContour, RContour)
        Call Locate(SideTop, FArmDepth, 0.25, P0)
        Call LinePt(SideTop, P0, 0.25, -gdRAngle, P0)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y - 0.25
        Call AddArcBP(SideTop, P0, dpP0)

        ' Bra bottom: the center front line, an arc from just above FUDartPoint to CBContour, then
        ' side and lower edges.
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        Call AddLineBP(CBraBot, CBContour)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y + 0.25
        dpP1.X = FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y + 0.25
        Call AddArcBP(dpP0, dpP1, CBContour)

        ' SideBottom and the bra bottom side point are swung about FUDartPoint by BotAngle; the
        ' side point is then moved by Locate with distance 1 toward SideBottom before the side
        ' edge length is taken.
        LegLength = LINELENGTH(SideBottom, FUDartPoint)
        LinePt(FUDartPoint, SideBottom, LegLength, BotAngle, SideBottom)
        LegLength = LINELENGTH(BraBotPt, FUDartPoint)
        LinePt(FUDartPoint, BraBotPt, LegLength, BotAngle, dpPBArmDepth)
        Call Locate(SideBottom, dpPBArmDepth, 0.25, P0)
        LinePt(SideBottom, P0, 0.25, gdRAngle, P0)
        P0.Y = P0.Y + 0.1
        Locate(dpPBArmDepth, SideBottom, 1, dpPBArmDepth)
        Call AddLineBP(SideBottom, dpPBArmDepth)
        BotSideLen = LINELENGTH(SideBottom, dpPBArmDepth)
        ' The lower edge runs level at BRContour height to the right waist dart X, then arcs to
        ' the center front corner.
        dpP1.X = WaistRightDart.X
        dpP1.Y = BRContour.Y
        Call AddLineBP(dpPBArmDepth, dpP1)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y + 0.25
        dpP1.X = FUDartPoint.X - 0.25
        dpP1.Y = FUDartPoint.Y + 0.25
        Call AddArcBP(dpP0, P0, SideBottom)

        dpP0.X = WaistRightDart.X
        dpP0.Y = BRContour.Y
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = BRContour.Y + 0.05
        Call AddArcBP(dpP0, dpP1, CBraBot)

        ' The side front's upper point is placed so the three side edges add up to the side seam
        ' length: 8 - (2 + 1.5) leaves 4.5 from the side waist.
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        Call Locate(FSideWaist, SideBottom, gdFSideseamLength - (TopSideLen + BotSideLen), BraBotPt)
        Call AddLineBP(BraBotPt, FSideWaist)
        Call AddLineBP(BraBotPt, BLContour)
        Call AddLineBP(WaistLeftDart, BLContour)
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FSideWaist.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = FrontFinLength + 1
        Call DrawGrainline(dpP0, dpP1)

        ' Center front: from FrontFinLength up to the bra bottom corner, down the waist dart leg,
        ' and an arc back to the bra bottom corner.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        Call AddLineBP(dpP0, CBraBot)

        Call AddLineBP(WaistRightDart, BRContour)
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = BRContour.Y + 0.05
        Call AddArcBP(BRContour, dpP1, CBraBot)

        ' Hem seam marks form a corner at X = SeamAll, HemAllowance above FrontFinLength.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)

        End If

        If giGarmentType <> 5 Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

        dpP0.X = FUDartPoint.X + 2
        dpP0.Y = FSideWaist.Y
        gsPieceName = "Center Front"
        Call DrawStyleText(dpP0, 100)
        dpP0.X = FSideWaist.X + 3
        dpP0.Y = FSideWaist.Y - 2
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)

        dpP0.X = CBraTop.X - 3
        dpP0.Y = CBraTop.Y
        gsPieceName = "Bra Top"
        Call DrawText(dpP0, 103)

        dpP0.X = CBraBot.X - 3
        dpP0.Y = CBraBot.Y
        gsPieceName = "Bra Bottom"
        Call DrawText(dpP0, 101)

        ' Seam allowances go on all four layers only when SeamAll is positive and the garment is
        ' not type 5.
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(103, colUSSFront, True)

        ' Fixed offsets: side front 4 left, bra top 7 up, bra bottom 4 up.
        dpP0.X = -4
        dpP0.Y = 0
        Call SeparatePieces(102, dpP0)
        dpP0.X = 0
        dpP0.Y = 7
        Call SeparatePieces(103, dpP0)
        dpP0.X = 0
        dpP0.Y = 4
        Call SeparatePieces(101, dpP0)

        Call StraplessSheathBack(gdFSideseamLength)

    End Sub
    ''' <summary>
    ''' Draws the empire dress version of the four-piece bra-top front, finishing the lower edge
    ''' with EmpirePrincessFrontWaistline, then calls DressStraplessBack with the side seam length
    ''' left in gdFSideseamLength.
    ''' </summary>
    Friend Sub StraplessDressBraTopFront()
        Dim dpPBArmDepth As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)
        Call BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        Call GetExtensions(FExtension, BExtension)

        ContourDist = GetContourDist()

        Depth = udtMeas.Cf / 3 * 2
        ' Dress bra tops always use SeamAll as hem allowance.
        HemAllowance = udtSetting.SeamAll

        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2
        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0

        Call Locate(FArmDepth, SideTop, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5

        Call Locate(SideTop, FUDartPoint, 0.5, SideTop)

        LegLength = LINELENGTH(FArmDepth, SideTop)

        Call Locate(SideBottom, FUDartPoint, 0.5, SideBottom)
        Call Locate(SideBottom, FSideWaist, LegLength, BraBotPt)

        FWDart = (FHip - 0.75 - FWaist) / 2
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0

        ' GetEmpireFinLength receives the fin lengths after the waist dart points are set.
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        gdSloperYOffset = 0

        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y

        Call FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

        Call Locate(TopBod, MidShlth, 1, TopBod)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2

        CBraTop.X = 0
        CBraTop.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2 + 1
        CBraBot.X = 0
        CBraBot.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2 - 1
        BRContour.X = FUDartPoint.X + ContourDist / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - ContourDist / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        TopAngle = CalcAngle(FUDartPoint, LContour, RContour)
        BotAngle = CalcAngle(FUDartPoint, BLContour, BRContour)

        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)

        dpP1.X = RContour.X + 0.25
        dpP1.Y = RContour.Y
        Call AddArcBP(CBraTop, dpP1, RContour)

        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y - 0.25
        dpP1.X = FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y - 0.25
        Call AddArcBP(dpP0, dpP1, CTContour) 'side bust arc

        Call AddLineBP(CTContour, CBraTop)

        Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, dpP0)
        gdFSideseamLength = LINELENGTH(dpP0, FSideWaist)

        LegLength = LINELENGTH(SideTop, FUDartPoint)
        Call LinePt(FUDartPoint, SideTop, LegLength, TopAngle, SideTop)
        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        Call LinePt(FUDartPoint, FArmDepth, LegLength, TopAngle, FArmDepth)
        Call Locate(FArmDepth, SideTop, 1, FArmDepth)
        Call AddLineBP(SideTop, FArmDepth)
        TopSideLen = LINELENGTH(SideTop, FArmDepth)

        LContour.Y = LContour.Y + 0.15
        Call AddArcBP(FArmDepth, LContour, RContour)
        Call Locate(SideTop, FArmDepth, 0.25, P0)
        Call LinePt(SideTop, P0, 0.25, -gdRAngle, P0)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y - 0.25
        Call AddArcBP(SideTop, P0, dpP0)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        Call AddLineBP(CBraBot, CBContour)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y + 0.25
        dpP1.X = FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y + 0.25
        Call AddArcBP(dpP0, dpP1, CBContour)

        LegLength = LINELENGTH(SideBottom, FUDartPoint)
        LinePt(FUDartPoint, SideBottom, LegLength, BotAngle, SideBottom)
        LegLength = LINELENGTH(BraBotPt, FUDartPoint)
        LinePt(FUDartPoint, BraBotPt, LegLength, BotAngle, dpPBArmDepth)
        Call Locate(SideBottom, dpPBArmDepth, 0.25, P0)
        LinePt(SideBottom, P0, 0.25, gdRAngle, P0)
        P0.Y = P0.Y + 0.1
        Locate(dpPBArmDepth, SideBottom, 1, dpPBArmDepth)
        Call AddLineBP(SideBottom, dpPBArmDepth)
        BotSideLen = LINELENGTH(SideBottom, dpPBArmDepth)
        dpP1.X = WaistRightDart.X
        dpP1.Y = BRContour.Y
        Call AddLineBP(dpPBArmDepth, dpP1)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y + 0.25
        dpP1.X = FUDartPoint.X - 0.25
        dpP1.Y = FUDartPoint.Y + 0.25
        Call AddArcBP(dpP0, P0, SideBottom)

        dpP0.X = WaistRightDart.X
        dpP0.Y = BRContour.Y
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = BRContour.Y + 0.05
        Call AddArcBP(dpP0, dpP1, CBraBot)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The side front's upper point uses what remains of the side seam after the bra top and
        ' bra bottom side edges.
        Call Locate(FSideWaist, SideBottom, gdFSideseamLength - (TopSideLen + BotSideLen), BraBotPt)
        Call AddLineBP(BraBotPt, FSideWaist)
        Call AddLineBP(BraBotPt, BLContour)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        Call AddLineBP(dpP0, CBraBot)

        ' Here the center front arc bends 0.25 right of BRContour rather than of the dart end.
        dpP1.X = BRContour.X + 0.25
        dpP1.Y = BRContour.Y + 0.05
        Call AddArcBP(BRContour, dpP1, CBraBot)

        ' The grainline runs 1 outside the side waist, from BRContour height to just above the
        ' waist dart line.
        dpP0.X = FSideWaist.X - 1
        dpP0.Y = BRContour.Y
        dpP1.X = FSideWaist.X - 1
        dpP1.Y = WaistLeftDart.Y + 0.25
        Call DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

        dpP0.X = FUDartPoint.X + 2
        dpP0.Y = BRContour.Y - 0.25
        gsPieceName = "Center Front"
        Call DrawText(dpP0, 100)
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = BRContour.Y - 0.25
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)
        dpP0.X = CBraTop.X - 3
        dpP0.Y = CBraTop.Y + 2
        gsPieceName = "Bra Top"
        Call DrawStyleText(dpP0, 103)

        dpP0.X = CBraBot.X - 3
        dpP0.Y = CBraBot.Y
        gsPieceName = "Bra Bottom"
        Call DrawText(dpP0, 101)

        ' The empire waistline is drawn between the lower contour points before seams are added,
        ' and seams here do not depend on garment type.
        Call EmpirePrincessFrontWaistline(BLContour, BRContour)

        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(103, colUSSFront, True)

        dpP0.X = -4
        dpP0.Y = 0
        Call SeparatePieces(102, dpP0)
        dpP0.X = 0
        dpP0.Y = 7
        Call SeparatePieces(103, dpP0)
        dpP0.X = 0
        dpP0.Y = 4
        Call SeparatePieces(101, dpP0)

        Call DressStraplessBack()

    End Sub
    ''' <summary>
    ''' Draws the empire dress front as center front and side front pieces around a princess seam,
    ''' with waist dart ends taken from CalcEmpireFrontDarts, an optional front belt, and then
    ''' DressStraplessBack.
    ''' </summary>
    Friend Sub DressStraplessFront()

        Dim dpPBArmDepth As New Point2d
        Dim dpNeckPoint As New Point2d
        Dim dpRTopNt As New Point2d
        Dim Quad As Long = 0
        Dim YLength As Double = 0

        GetDressWaistLength(FrontFinLength, BackFinLength)
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Call GetExtensions(FExtension, BExtension)
        ContourDist = GetContourDist()

        Depth = udtMeas.Cf / 3 * 2
        HemAllowance = udtSetting.SeamAll

        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2
        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0
        gdFSideseamLength = LINELENGTH(dpP0, dpP1)

        ' Unlike the sheath front, the armhole-depth point here is not lowered by Armdrop.
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth + BustAdj * 2
        Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5
        FArmDepth.Y = FArmDepth.Y + BustAdj * 2

        ' CalcEmpireFrontDarts sets gdpEmpireFRDart and gdpEmpireFLDart, which become the waist
        ' dart ends just below.
        Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        gdSloperYOffset = 0

        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y

        Call FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

        Call Locate(TopBod, MidShlth, 1, TopBod)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2

        CenterContourAngle = CalcAngle(FUDartPoint, CTContour, CBContour)
        LegLength = LINELENGTH(RContour, FUDartPoint)

        Call LinePt(FUDartPoint, RContour, LegLength, CenterContourAngle, dpPBArmDepth)

        BRContour.X = FUDartPoint.X + ContourDist / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - ContourDist / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        ' Neckline styles 3 and 5 lower the center front neck point by FNeckDepth; others keep it
        ' level with the top corner.
        Select Case udtStyle.FNeckline

            Case 3, 5
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y - udtSetting.FNeckDepth

            Case Else
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y
        End Select

        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' TopNt is located before the neckline branches because their seam lines need it.
        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, dpPBArmDepth, 2, TopNt)
        ' Same neckline drawing as the sheath front: straight for style 3, arc for style 5, level
        ' line otherwise, with seam offsets only for closures 0 and 5.
        Select Case udtStyle.FNeckline

            Case 3
                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawMarkings(dpPBArmDepth, CfNeckPt)
                    If udtSetting.SeamAll > 0 Then


                        Call Locate(dpPBArmDepth, CfNeckPt, udtSetting.SeamAll, P0)
                        Call Locate(CfNeckPt, dpPBArmDepth, udtSetting.SeamAll, P1)
                        LinePt(dpPBArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20
                        FindInt(dpP0, dpP1, P0, P1, Int1)

                        Call DrawMarkings(P0, Int1)
                        Call DrawCF(CfNeckPt, Int1)

                        Call Locate(dpPBArmDepth, TopNt, udtSetting.SeamAll, dpRTopNt)
                        LinePt(dpPBArmDepth, dpRTopNt, udtSetting.SeamAll, -gdRAngle, dpRTopNt)
                        Call DrawMarkings(P0, dpRTopNt)
                    End If 'seams

                Else
                    Call AddLineBP(dpPBArmDepth, CfNeckPt)
                End If

            Case 5

                If udtSetting.FNeckDepth < 4 Then
                    dpP1.X = dpPBArmDepth.X + 0.25
                    dpP1.Y = dpPBArmDepth.Y

                Else
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + 0.25
                End If

                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawArcMarkings(dpPBArmDepth, dpP1, CfNeckPt)

                    If udtSetting.SeamAll > 0 Then



                        LocatePtArc(dpPBArmDepth, dpP1, CfNeckPt, udtSetting.SeamAll, P0)
                        LocatePtArc(CfNeckPt, dpP1, dpPBArmDepth, udtSetting.SeamAll, P1)
                        LinePt(dpPBArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)

                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P2)

                        LinePt(P0, dpPBArmDepth, udtSetting.SeamAll, gdRAngle, dpNeckPoint)
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20

                        FindArcInt(dpP0, dpP1, P2, dpNeckPoint, P0, Int1, Int2, Quad)

                        Call DrawArcMarkings(P0, dpNeckPoint, Int1)
                        Call DrawCF(CfNeckPt, Int1)

                        Call Locate(dpPBArmDepth, TopNt, udtSetting.SeamAll, dpRTopNt)
                        LinePt(dpPBArmDepth, dpRTopNt, udtSetting.SeamAll, -gdRAngle, dpRTopNt)
                        Call DrawMarkings(P0, dpRTopNt)
                    End If 'seams

                Else
                    Call AddArcBP(dpPBArmDepth, dpP1, CfNeckPt)
                End If

            Case Else
                dpP0.X = 0
                dpP0.Y = dpPBArmDepth.Y
                Call AddLineBP(dpP0, dpPBArmDepth)

        End Select

        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, dpPBArmDepth, 2, TopNt)

        Call FilledRectangleMarking(TopNt)

        Call AddLineBP(dpPBArmDepth, TopNt)

        'picks up offset from armdepth to topnt
        YLength = LINELENGTH(dpPBArmDepth, TopNt)

        Call Locate(FUDartPoint, WaistRightDart, 2, BotNt)

        Call Locate(FUDartPoint, WaistRightDart, 3, P0)
        P0.X = P0.X + 0.188

        Call FilledRectangleMarking(BotNt)
        ' The right princess curve bends through a point 0.25 below RDartPt and ends at BotNt,
        ' which joins the waist dart end.
        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y - 0.25
        Call AddArcBP(TopNt, dpP0, BotNt)
        Call AddLineBP(WaistRightDart, BotNt)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)

        ' LContour and FArmDepth are swung about FUDartPoint by the side dart angle before the
        ' side seam is drawn and measured for the back.
        LegLength = LINELENGTH(LContour, FUDartPoint)
        LinePt(FUDartPoint, LContour, LegLength, SideDartAngle, LContour)
        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)


        Call AddLineBP(FArmDepth, FSideWaist)

        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = 0
        Call RectangleMarking(FSideWaist)

        dpP0.X = LDartPt.X
        dpP0.Y = LDartPt.Y + 0.25
        LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

        ' A notch found below LDartPt is located again with distance -2.
        If TopNt.Y < LDartPt.Y Then LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)
        Call FilledRectangleMarking(TopNt)
        ' The top edge of the side front is made YLength long to match the center front top edge.
        Call Locate(TopNt, LContour, YLength, LContour)
        Call AddLineBP(LContour, TopNt) 'amount from center back to armdepth pt Y dir

        Call Locate(LContour, FArmDepth, 0.25, P0)  'amount from center back to armdepth pt Y dir
        P0.Y = P0.Y + 0.05
        Call AddArcBP(FArmDepth, P0, LContour)

        Call Locate(FUDartPoint, WaistLeftDart, 2, BotNt)
        Call Locate(FUDartPoint, WaistLeftDart, 3, P0)
        P0.X = P0.X - 0.188
        Call Locate(BotNt, WaistLeftDart, 0.25, P0)
        Call LinePt(BotNt, P0, 0.25, -gdRAngle, P0)
        Call FilledRectangleMarking(BotNt)
        ' The left curve bends through a point 0.25 from LDartPt toward BotNt, nudged 0.01 right.
        Call Locate(LDartPt, BotNt, 0.25, P0)
        dpP0.X = P0.X + 0.01
        dpP0.Y = P0.Y
        Call AddArcBP(TopNt, dpP0, BotNt)
        ' BLContour is dropped to the waist dart height before EmpirePrincessFrontWaistline uses
        ' it.
        BLContour.Y = WaistLeftDart.Y
        Call AddLineBP(BotNt, WaistLeftDart)

        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FArmDepth.Y
        dpP1.X = FSideWaist.X + 2
        dpP1.Y = FSideWaist.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        gsPieceName = "Front"
        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = FSideWaist.Y + 2
        Call DrawStyleText(dpP0, 100)

        gsPieceName = "Side Front"
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FSideWaist.Y + 2
        Call DrawText(dpP0, 102)

        Call EmpirePrincessFrontWaistline(BLContour, BRContour)

        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        ' ULength 2 adds a front belt.
        If udtStyle.ULength = 2 Then Call BeltFront()

        Call GetSeparatePiecesFrontOffset(dpP0)

        Call SeparatePieces(102, dpP0)

        Call DressStraplessBack()

    End Sub
    ''' <summary>
    ''' Draws the empire dress back as center back and side back pieces, using the side seam length
    ''' left in gdFSideseamLength by the dress front routines and the empire back dart ends.
    ''' </summary>
    Friend Sub DressStraplessBack()
        Dim dpPBArmDepth As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = GetBackDartWidth(BWaist, BHip)
        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cf / 3 * 2

        ' BArmDepth is at back chest width and Depth without Armdrop, then placed
        ' gdFSideseamLength from the side waist before CalcEmpireBackDarts receives it.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        ' BArmDepth is rebuilt the same way so the following steps start from the same point
        ' whatever that call leaves in it.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The waist dart ends come from gdpEmpireBRDart and gdpEmpireBLDart set by
        ' CalcEmpireBackDarts.
        WaistRightDart.X = gdpEmpireBRDart.X
        WaistRightDart.Y = gdpEmpireBRDart.Y
        WaistLeftDart.X = gdpEmpireBLDart.X
        WaistLeftDart.Y = gdpEmpireBLDart.Y
        ' The dart tops are found as in the sheath back: 0.375 either side of the crossing of the
        ' dart line with the armhole-depth line, with the left leg then matched to the right.
        dpP0.X = BLDartPoint.X
        dpP0.Y = Depth - 1
        dpP1.X = BLDartPoint.X
        dpP1.Y = -udtSetting.LBDartLength
        P0.X = -gdBodyWidth
        P0.Y = BArmDepth.Y - 1
        P1.X = BArmDepth.X
        P1.Y = BArmDepth.Y

        FindInt(dpP0, dpP1, P0, P1, Int1)

        Call Locate(Int1, P0, 0.375, TopLDart)
        Locate(Int1, P0, -0.375, TopRDart)

        LegLength = LINELENGTH(TopRDart, WaistRightDart)

        Call Locate(WaistLeftDart, TopLDart, LegLength, TopLDart)

        dpPBArmDepth.X = -gdBodyWidth
        dpPBArmDepth.Y = TopLDart.Y

        Call DrawAlternateCenterBack(dpPBArmDepth, BackFinLength, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call AddLineBP(dpPBArmDepth, TopLDart)
        Call AddLineBP(WaistLeftDart, TopLDart)
        Call FilledCircleMarking(WaistLeftDart)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y

        ' BArmDepth is placed at the front side seam length again before the side back edges are
        ' drawn.
        Call Locate(BSideWaist, dpP0, gdFSideseamLength, BArmDepth)

        dpP0.X = TopRDart.X + 0.25
        dpP0.Y = TopRDart.Y
        Call AddArcBP(TopRDart, dpP0, BArmDepth)

        Call AddLineBP(BArmDepth, BSideWaist)
        Call AddLineBP(WaistRightDart, TopRDart)
        Call FilledCircleMarking(WaistRightDart)
        Call RectangleMarking(BSideWaist)
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 1
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = -gdBodyWidth + 1
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Center Back"
        Call DrawText(dpP0, 104)
        dpP0.X = BSideWaist.X - 3
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        ' The empire back waistline is drawn before seams, and ULength 2 adds a back belt.
        Call EmpirePrincessBackWaistline()

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        If udtStyle.ULength = 2 Then Call BeltBack()

        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the sari four-piece bra-top front and sets ULength to 3 before reading dress waist
    ''' lengths; it sums its own three side edges into gdFSideseamLength and does not draw the back.
    ''' </summary>
    Friend Sub SariBraTopFront()
        udtStyle.ULength = 3
        GetDressWaistLength(FrontFinLength, BackFinLength)
        Call BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        Call GetExtensions(FExtension, BExtension)

        ContourDist = GetContourDist()
        Depth = udtMeas.Cf / 3 * 2

        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2
        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

        ' FWaistStyle 2 adds 1 to the front length before GetEmpireFinLength receives it.
        If udtStyle.FWaistStyle = 2 Then FrontFinLength = FrontFinLength + 1

        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0

        Call Locate(FArmDepth, SideTop, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5

        Call Locate(SideTop, FUDartPoint, 0.5, SideTop)

        LegLength = LINELENGTH(FArmDepth, SideTop)

        Call Locate(SideBottom, FUDartPoint, 0.5, SideBottom)
        Call Locate(SideBottom, FSideWaist, LegLength, BraBotPt)

        FWDart = (FHip - 0.75 - FWaist) / 2
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        gdSloperYOffset = 0

        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y

        Call FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

        Call Locate(TopBod, MidShlth, 1, TopBod)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2

        CBraTop.X = 0
        CBraTop.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2 + 1
        CBraBot.X = 0
        CBraBot.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2 - 1
        BRContour.X = FUDartPoint.X + ContourDist / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - ContourDist / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        TopAngle = CalcAngle(FUDartPoint, LContour, RContour)
        BotAngle = CalcAngle(FUDartPoint, BLContour, BRContour)

        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)

        dpP1.X = RContour.X + 0.25
        dpP1.Y = RContour.Y
        Call AddArcBP(CBraTop, dpP1, RContour)

        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y - 0.25
        dpP1.X = FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y - 0.25
        Call AddArcBP(dpP0, dpP1, CTContour) 'side bust arc

        Call AddLineBP(CTContour, CBraTop)

        ' Here FArmDepth is swung by TopAngle but not moved toward SideTop before the side edge is
        ' drawn.
        LegLength = LINELENGTH(SideTop, FUDartPoint)
        Call LinePt(FUDartPoint, SideTop, LegLength, TopAngle, SideTop)
        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        Call LinePt(FUDartPoint, FArmDepth, LegLength, TopAngle, FArmDepth)
        Call AddLineBP(SideTop, FArmDepth)
        TopSideLen = LINELENGTH(SideTop, FArmDepth)

        LContour.Y = LContour.Y + 0.15
        Call AddArcBP(FArmDepth, LContour, RContour)
        Call Locate(SideTop, FArmDepth, 0.25, P0)
        Call LinePt(SideTop, P0, 0.25, -gdRAngle, P0)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y - 0.25
        Call AddArcBP(SideTop, P0, dpP0)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        Call AddLineBP(CBraBot, CBContour)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y + 0.25
        dpP1.X = FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y + 0.25
        Call AddArcBP(dpP0, dpP1, CBContour)

        ' The swung bra bottom side point goes into dpP0 rather than the local armhole point, and
        ' the side edge is drawn from it without a 1 shortening.
        LegLength = LINELENGTH(SideBottom, FUDartPoint)
        Call LinePt(FUDartPoint, SideBottom, LegLength, BotAngle, SideBottom)
        LegLength = LINELENGTH(BraBotPt, FUDartPoint)
        Call LinePt(FUDartPoint, BraBotPt, LegLength, BotAngle, dpP0)

        Call Locate(SideBottom, dpP0, 0.25, P0)
        Call LinePt(SideBottom, P0, 0.25, gdRAngle, P0)
        P0.Y = P0.Y + 0.1

        Call AddLineBP(SideBottom, dpP0)
        BotSideLen = LINELENGTH(SideBottom, dpP0)

        dpP1.X = WaistRightDart.X
        dpP1.Y = BRContour.Y
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FUDartPoint.Y + 0.25
        dpP1.X = FUDartPoint.X - 0.25
        dpP1.Y = FUDartPoint.Y + 0.25
        Call AddArcBP(dpP0, P0, SideBottom)

        dpP0.X = WaistRightDart.X
        dpP0.Y = BRContour.Y
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = BRContour.Y + 0.05
        Call AddArcBP(dpP0, dpP1, CBraBot)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        Call AddLineBP(BraBotPt, FSideWaist)
        LegLength = LINELENGTH(BraBotPt, FSideWaist)
        ' The side seam is the sum of the three side edges; 2 + 1.5 + 4.5 gives 8.
        gdFSideseamLength = TopSideLen + BotSideLen + LegLength
        ' The side front's dart-side edge is vertical at WaistLeftDart.X from the waist line up to
        ' BLContour height.
        dpP0.X = WaistLeftDart.X
        dpP0.Y = 0
        dpP1.X = WaistLeftDart.X
        dpP1.Y = BLContour.Y
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = WaistLeftDart.X
        dpP1.Y = BLContour.Y
        Call AddLineBP(BraBotPt, dpP1)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        Call AddLineBP(dpP0, CBraBot)

        ' The center front's dart-side edge is vertical at WaistRightDart.X from the waist line up
        ' to BRContour height.
        dpP0.X = WaistRightDart.X
        dpP0.Y = 0
        dpP1.X = WaistRightDart.X
        dpP1.Y = BRContour.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = WaistRightDart.X
        dpP0.Y = BRContour.Y
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = BRContour.Y + 0.05
        Call AddArcBP(dpP0, dpP1, CBraBot)

        dpP0.X = FSideWaist.X - 1
        dpP0.Y = FSideWaist.Y + 2
        dpP1.X = FSideWaist.X - 1
        dpP1.Y = (FrontFinLength + 1)
        Call DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)

        End If

        dpP0.X = FUDartPoint.X + 2
        dpP0.Y = FSideWaist.Y
        gsPieceName = "Center Front"
        Call DrawStyleText(dpP0, 100)
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FSideWaist.Y
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)

        dpP0.X = CBraTop.X - 3
        dpP0.Y = CBraTop.Y
        gsPieceName = "Bra Top"
        Call DrawText(dpP0, 103)

        dpP0.X = CBraBot.X - 3
        dpP0.Y = CBraBot.Y
        gsPieceName = "Bra Bottom"
        Call DrawText(dpP0, 101)

        Call EmpireSariPrincessFrontWaistline(FrontFinLength, BLContour, BRContour)

        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(103, colUSSFront, True)

        ' Sari offsets: side front 4 left, bra top 13 left and 3 up, bra bottom 5 up.
        dpP0.X = -4
        dpP0.Y = 0
        Call SeparatePieces(102, dpP0)
        dpP0.X = -13
        dpP0.Y = 3
        Call SeparatePieces(103, dpP0)
        dpP0.X = 0
        dpP0.Y = 5
        Call SeparatePieces(101, dpP0)

        ' A sari front belt is added when BeltedFront is set.
        If udtStyle.BeltedFront = True Then Call SariBeltFront(FrontFinLength)

    End Sub
    ''' <summary>
    ''' Draws the sari empire front as center front and side front pieces like DressStraplessFront,
    ''' with ULength set to 3, sari waistline and optional belt; it leaves gdFSideseamLength for
    ''' SariStraplessBack, which it does not call.
    ''' </summary>
    Friend Sub SariStraplessFront()
        Dim dpPBArmDepth As New Point2d
        Dim dpNeckPoint As New Point2d
        Dim dpRTopNt As New Point2d
        Dim Quad As Long = 0
        Dim YLength As Double = 0

        udtStyle.ULength = 3

        GetDressWaistLength(FrontFinLength, BackFinLength)

        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        Call GetExtensions(FExtension, BExtension)

        ContourDist = GetContourDist()

        Depth = udtMeas.Cf / 3 * 2

        RDartPt.X = FUDartPoint.X - 0.25
        RDartPt.Y = FUDartPoint.Y + BustAdj * 2
        LDartPt.X = FUDartPoint.X + 0.25
        LDartPt.Y = FUDartPoint.Y + BustAdj * 2

        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        ' CalcEmpireFrontDarts runs straight after the side bust dart, using the FSideWaist that
        ' CalcSheathSideBustDart just wrote.
        Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

        ' FWaistStyle 2 lengthens the front by 1.
        If udtStyle.FWaistStyle = 2 Then FrontFinLength = FrontFinLength + 1

        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0
        gdFSideseamLength = LINELENGTH(dpP0, dpP1)

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth + BustAdj * 2
        Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5
        FArmDepth.Y = FArmDepth.Y + BustAdj * 2

        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y

        gdSloperYOffset = 0

        MidShlth = LocateMid1(gdpFNeckPt, gdpFShldPt)
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y

        Call FindInt(MidShlth, FUDartPoint, FArmDepth, dpP0, TopBod)

        Call Locate(TopBod, MidShlth, 1, TopBod)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)
        Call Locate(TopBod, FUDartPoint, ContourDist / 2, P0)
        Call LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

        CTContour.X = 0
        CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + BustAdj * 2
        CBContour.X = 0
        CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + BustAdj * 2

        CenterContourAngle = CalcAngle(FUDartPoint, CTContour, CBContour)
        LegLength = LINELENGTH(RContour, FUDartPoint)

        Call LinePt(FUDartPoint, RContour, LegLength, CenterContourAngle, dpPBArmDepth)

        BRContour.X = FUDartPoint.X + ContourDist / 2
        BRContour.Y = FUDartPoint.Y - udtMeas.BustRadius
        BLContour.X = FUDartPoint.X - ContourDist / 2
        BLContour.Y = FUDartPoint.Y - udtMeas.BustRadius

        Select Case udtStyle.FNeckline

            Case 3, 5
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y - udtSetting.FNeckDepth

            Case Else
                CfNeckPt.X = 0
                CfNeckPt.Y = dpPBArmDepth.Y
        End Select

        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, dpPBArmDepth, 2, TopNt)
        ' Neckline drawing matches the other strapless fronts: straight for style 3, arc for style
        ' 5, level line otherwise.
        Select Case udtStyle.FNeckline


            Case 3
                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawMarkings(dpPBArmDepth, CfNeckPt)
                    If udtSetting.SeamAll > 0 Then


                        Call Locate(dpPBArmDepth, CfNeckPt, udtSetting.SeamAll, P0)
                        Call Locate(CfNeckPt, dpPBArmDepth, udtSetting.SeamAll, P1)
                        LinePt(dpPBArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20
                        FindInt(dpP0, dpP1, P0, P1, Int1)

                        Call DrawMarkings(P0, Int1)
                        Call DrawCF(CfNeckPt, Int1)

                        Call Locate(dpPBArmDepth, TopNt, udtSetting.SeamAll, dpRTopNt)
                        LinePt(dpPBArmDepth, dpRTopNt, udtSetting.SeamAll, -gdRAngle, dpRTopNt)
                        Call DrawMarkings(P0, dpRTopNt)
                    End If 'seams

                Else
                    Call AddLineBP(dpPBArmDepth, CfNeckPt)
                End If

            Case 5

                If udtSetting.FNeckDepth < 4 Then
                    dpP1.X = dpPBArmDepth.X + 0.25
                    dpP1.Y = dpPBArmDepth.Y

                Else
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + 0.25
                End If

                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                    Call DrawArcMarkings(dpPBArmDepth, dpP1, CfNeckPt)

                    If udtSetting.SeamAll > 0 Then
                        LocatePtArc(dpPBArmDepth, dpP1, CfNeckPt, udtSetting.SeamAll, P0)
                        LocatePtArc(CfNeckPt, dpP1, dpPBArmDepth, udtSetting.SeamAll, P1)
                        LinePt(dpPBArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P2)
                        LinePt(P0, dpPBArmDepth, udtSetting.SeamAll, gdRAngle, dpNeckPoint)

                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 20

                        FindArcInt(dpP0, dpP1, P2, dpNeckPoint, P0, Int1, Int2, Quad)

                        Call DrawArcMarkings(P0, dpNeckPoint, Int1)
                        Call DrawCF(CfNeckPt, Int1)

                        Call Locate(dpPBArmDepth, TopNt, udtSetting.SeamAll, dpRTopNt)
                        LinePt(dpPBArmDepth, dpRTopNt, udtSetting.SeamAll, -gdRAngle, dpRTopNt)
                        Call DrawMarkings(P0, dpRTopNt)
                    End If 'seams

                Else
                    Call AddArcBP(dpPBArmDepth, dpP1, CfNeckPt)
                End If

            Case Else
                dpP0.X = 0
                dpP0.Y = dpPBArmDepth.Y

                Call AddLineBP(dpP0, dpPBArmDepth)
        End Select

        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y + 0.25
        LocatePtArc(RDartPt, dpP0, dpPBArmDepth, 2, TopNt)

        Call FilledRectangleMarking(TopNt)

        Call AddLineBP(dpPBArmDepth, TopNt)

        'picks up offset from armdepth to topnt
        YLength = LINELENGTH(dpPBArmDepth, TopNt)

        Call Locate(FUDartPoint, WaistRightDart, 2, BotNt)

        Call Locate(FUDartPoint, WaistRightDart, 3, P0)
        P0.X = P0.X + 0.188

        Call FilledRectangleMarking(BotNt)
        ' The right princess curve bends 0.25 below RDartPt and continues as a straight line to
        ' the waist dart end.
        dpP0.X = RDartPt.X
        dpP0.Y = RDartPt.Y - 0.25
        Call AddArcBP(TopNt, dpP0, BotNt)
        Call AddLineBP(WaistRightDart, BotNt)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        LegLength = LINELENGTH(LContour, FUDartPoint)
        LinePt(FUDartPoint, LContour, LegLength, SideDartAngle, LContour)
        LegLength = LINELENGTH(FArmDepth, FUDartPoint)
        LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
        Call AddLineBP(FArmDepth, FSideWaist)

        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = 0
        Call RectangleMarking(FSideWaist)

        dpP0.X = LDartPt.X
        dpP0.Y = LDartPt.Y + 0.25
        LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

        ' A notch below LDartPt is located again with distance -2.
        If TopNt.Y < LDartPt.Y Then LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)
        Call FilledRectangleMarking(TopNt)
        ' The side front top edge is made YLength long to match the center front top edge.
        Call Locate(TopNt, LContour, YLength, LContour)
        Call AddLineBP(LContour, TopNt) 'amount from center back to armdepth pt Y dir

        Call Locate(LContour, FArmDepth, 0.25, P0)  'amount from center back to armdepth pt Y dir
        P0.Y = P0.Y + 0.05
        Call AddArcBP(FArmDepth, P0, LContour)

        Call Locate(FUDartPoint, WaistLeftDart, 2, BotNt)
        Call Locate(FUDartPoint, WaistLeftDart, 3, P0)
        P0.X = P0.X - 0.188
        Call Locate(BotNt, WaistLeftDart, 0.25, P0)
        Call LinePt(BotNt, P0, 0.25, -gdRAngle, P0)

        Call FilledRectangleMarking(BotNt)
        Call Locate(LDartPt, BotNt, 0.25, P0)
        dpP0.X = P0.X + 0.01
        dpP0.Y = P0.Y
        Call AddArcBP(TopNt, dpP0, BotNt)
        ' BLContour is lowered to the waist dart height for EmpireSariPrincessFrontWaistline.
        BLContour.Y = WaistLeftDart.Y
        Call AddLineBP(BotNt, WaistLeftDart)
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FArmDepth.Y
        dpP1.X = FSideWaist.X + 2
        dpP1.Y = FSideWaist.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        gsPieceName = "Front"
        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = FSideWaist.Y + 3
        Call DrawStyleText(dpP0, 100)
        gsPieceName = "Side Front"
        dpP0.X = FSideWaist.X + 2
        dpP0.Y = FSideWaist.Y + 3
        Call DrawText(dpP0, 102)

        Call EmpireSariPrincessFrontWaistline(FrontFinLength, BLContour, BRContour)

        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)

        If udtStyle.BeltedFront = True Then Call SariBeltFront(FrontFinLength)
    End Sub
    ''' <summary>
    ''' Draws the sari empire back as center back and side back pieces with no back dart legs,
    ''' sizing the side seam from gdFSideseamLength and using BExtension left by the last
    ''' GetExtensions call in this module, so a sari front must run first.
    ''' </summary>
    Friend Sub SariStraplessBack()
        Dim dpPBArmDepth As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)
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

        ' BArmDepth is placed at the front side seam length, passed to CalcEmpireBackDarts, then
        ' rebuilt the same way.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' BWaistStyle 2 lengthens the back by 1.
        If udtStyle.BWaistStyle = 2 Then BackFinLength = BackFinLength + 1

        WaistRightDart.X = gdpEmpireBRDart.X
        WaistRightDart.Y = gdpEmpireBRDart.Y
        WaistLeftDart.X = gdpEmpireBLDart.X
        WaistLeftDart.Y = gdpEmpireBLDart.Y

        ' The center back top is level with BUDartPoint, and its top edge runs straight to
        ' BUDartPoint.
        dpPBArmDepth.X = -gdBodyWidth
        dpPBArmDepth.Y = BUDartPoint.Y

        Call DrawAlternateCenterBack(dpPBArmDepth, BackFinLength, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call AddLineBP(dpPBArmDepth, BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y

        Call Locate(BSideWaist, dpP0, gdFSideseamLength, BArmDepth)

        ' The side back top edge arcs from BUDartPoint to BArmDepth through a point 0.25 to its
        ' right.
        dpP0.X = BUDartPoint.X + 0.25
        dpP0.Y = BUDartPoint.Y

        Call AddArcBP(BUDartPoint, dpP0, BArmDepth)
        Call AddLineBP(BArmDepth, BSideWaist)
        Call RectangleMarking(BSideWaist)
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BSideWaist.Y + 1
        Call DrawGrainline(dpP0, dpP1)
        dpP0.X = -gdBodyWidth + 1
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Center Back"
        Call DrawText(dpP0, 104)
        dpP0.X = BSideWaist.X - 3
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        Call EmpireSariPrincessBackWaistline(BackFinLength)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)

        ' A sari back belt is added when BeltedFront is set.
        If udtStyle.BeltedFront = True Then Call SariBeltBack(BackFinLength)
    End Sub
    ''' <summary>
    ''' Returns the bust contour spacing from the chest circumference minus an adjusted under-bust,
    ''' in steps of 0.125 from 0.625 to 1.5.
    ''' </summary>
    Friend Function GetContourDist() As Double
        Dim ICDist As Integer
        Dim Val As String
        Dim ValTest As Integer
        Dim EDBust As Double = 0

        GetContourDist = 0

        'finds even or odd digit
        Val = Mid$(CStr(CInt(udtMeas.UnderBust)), 2, 1)
        ValTest = Val

        ' The second digit of the under-bust rounded to a whole number decides the allowance: odd
        ' adds 5, even adds 4; under-bust 31.6 rounds to 32, digit 2, so EDBust is 36.
        If ValTest = 1 Or ValTest = 3 Or ValTest = 5 Or ValTest = 7 Or ValTest = 9 Then
            EDBust = udtMeas.UnderBust + 5

        Else
            EDBust = udtMeas.UnderBust + 4
        End If

        ' The difference is converted to Integer, which rounds; chest 38 minus 36 gives 2, and
        ' 38.5 minus 36 rounds to 2.
        ICDist = udtMeas.ChestCir - EDBust

        ' Differences of zero or less are treated as 1.
        If ICDist < 1 Then ICDist = 1
        ' Each whole step adds 0.125 to 0.625, so 1 gives 0.625 and 2 gives 0.75; 8 and above give
        ' 1.5.
        Select Case ICDist
            Case 1
                GetContourDist = 0.625
            Case 2
                GetContourDist = 0.75
            Case 3
                GetContourDist = 0.875
            Case 4
                GetContourDist = 1
            Case 5
                GetContourDist = 1.125
            Case 6
                GetContourDist = 1.25
            Case 7
                GetContourDist = 1.375
            Case 8
                GetContourDist = 1.5
            Case Else
                GetContourDist = 1.5
        End Select
    End Function

End Module
