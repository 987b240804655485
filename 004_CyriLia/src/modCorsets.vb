' Drafts flat pattern pieces for corsets, stays and a waist cincher from the body measurements in
' udtMeas and the options in udtSetting and udtStyle, adding lines, arcs, notch markings,
' grainlines and labels through gActiveCAD. Each Friend Sub drafts a front, a back or a whole
' style in one shared frame: centre front is X=0, most pieces run toward negative X, the waist is
' Y=0, Y grows upward, and the centre back sits at X=-gdBodyWidth. Each piece is drawn on its own
' numbered layer, most get seam allowance from AddSeams when SeamAll is positive, and
' SeparatePieces then moves layers apart by fixed offsets. WaistCincher and BraTopCorsetFront end
' by calling WaistCincherBack and CorsetStraightBack themselves. Four routines catch exceptions
' and report them to GeneralError under their own method name.
Option Strict Off
Option Explicit On
Imports System.Reflection
Imports VB = Microsoft.VisualBasic

Module modCorsets

    ''' <summary>
    ''' These fields are private to the module and keep their values between calls. Routines
    ''' overwrite them freely, and several read what an earlier routine left: back routines read
    ''' CfNeckPt and gdFSideseamLength from the front. Draw the matching front before its back.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Angle that BraTopCorsetFront reads from CalcAngle and uses to turn MidCf and then, with the
    ''' sign flipped, MidSide.
    ''' </summary>
    Dim dAngle As Double = 0
    Dim FSideHip As Point2d = New Point2d
    Dim BSideHip As Point2d = New Point2d
    Dim WaistRightDart As Point2d = New Point2d
    Dim WaistLeftDart As Point2d = New Point2d
    Dim SideWaistRightDart As Point2d = New Point2d
    Dim SideWaistLeftDart As Point2d = New Point2d
    Dim SideTop As Point2d = New Point2d
    Dim SideBottom As Point2d = New Point2d
    Dim SideDartPt As Point2d = New Point2d
    Dim SideDartCenter As Point2d = New Point2d
    Dim ShoulderLeft As Point2d = New Point2d
    Dim RMidArc As Point2d = New Point2d
    Dim RCfBottom As Point2d = New Point2d
    Dim MidSide As Point2d = New Point2d
    Dim MidCf As Point2d = New Point2d
    Dim LMidArc As Point2d = New Point2d
    Dim LCfBottom As Point2d = New Point2d
    Dim SideBLDartPoint As Point2d = New Point2d
    Dim SideBUDartPoint As Point2d = New Point2d
    ''' <summary>
    ''' Angle at FUDartPoint between the side dart's two edges. BraTopCorsetFront later reassigns it
    ''' to the angle between ShoulderRight and ShoulderLeft before it rotates the upper bra side
    ''' points back.
    ''' </summary>
    Dim SideDartAngle As Double = 0.0#
    Dim BWDart As Double = 0.0#
    Dim FWDart As Double = 0.0#
    Dim FHip As Double = 0.0#
    Dim BHip As Double = 0.0#
    Dim CbWaistPt As Point2d = New Point2d
    Dim CfWaistPt As Point2d = New Point2d
    Dim FLDartPoint As Point2d = New Point2d
    Dim BUDartPoint As Point2d = New Point2d
    Dim BLDartPoint As Point2d = New Point2d
    ''' <summary>
    ''' Hem level of the back pieces as a Y value. It is negative below the waist;
    ''' CorsetStraightBack sets it to BLDartPoint.Y, and WaistCincherBack sets it to -FinLength.
    ''' </summary>
    Dim BackFinLength As Double = 0
    Dim ShoulderPt As Point2d = New Point2d
    Dim NeckPt As Point2d = New Point2d
    Dim FUDartPoint As Point2d = New Point2d
    Dim UArmMid As Point2d = New Point2d
    Dim LArmMid As Point2d = New Point2d
    Dim BArmDepth As Point2d = New Point2d
    Dim CfHem As Point2d = New Point2d
    Dim CbHem As Point2d = New Point2d
    Dim FSideHem As Point2d = New Point2d
    Dim BSideHem As Point2d = New Point2d
    Dim CfNeckPt As Point2d = New Point2d
    Dim CbNeckPt As Point2d = New Point2d
    Dim FCenterWaist As Point2d = New Point2d
    Dim BCenterWaist As Point2d = New Point2d
    Dim FSideWaist As Point2d = New Point2d
    Dim FArmDepth As Point2d = New Point2d
    Dim FWaistRightDt As Point2d = New Point2d
    Dim FWaistLeftDt As Point2d = New Point2d
    Dim BWaistRightDt As Point2d = New Point2d
    Dim BWaistLeftDt As Point2d = New Point2d
    Dim ShoulderRight As Point2d = New Point2d
    Dim BSideWaist As Point2d = New Point2d
    Dim ArmscyeBottom As Point2d = New Point2d
    Dim ArmscyeTop As Point2d = New Point2d
    Dim FShoulderLeft As Point2d = New Point2d
    Dim FShoulderRight As Point2d = New Point2d
    Dim BShoulderLeft As Point2d = New Point2d
    Dim BShoulderRight As Point2d = New Point2d
    Dim FShoulderPt As Point2d = New Point2d
    Dim BShoulderPt As Point2d = New Point2d
    Dim CenterTop As Point2d = New Point2d
    Dim CenterBottom As Point2d = New Point2d
    Dim dpP0 As Point2d = New Point2d
    Dim dpP1 As Point2d = New Point2d
    Dim dpP2 As Point2d = New Point2d
    Dim FChest As Double = 0.0#
    ''' <summary>
    ''' Waist width left to the centre front piece after the side front has taken its share; the
    ''' front routines compute it before they place FWaistRightDt.
    ''' </summary>
    Dim Cwd As Double = 0.0#
    Dim Depth As Double = 0.0#
    ''' <summary>
    ''' Has no initializer, so it starts at 0 like the other Double fields; WaistCincher sets it to
    ''' -FinLength and BraTopCorsetFront sets it to a level below the hip line.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BChest As Double = 0.0#
    Dim FWaist As Double = 0.0#
    Dim WaistLeft As Point2d = New Point2d
    Dim BustPt As Point2d = New Point2d
    ''' <summary>
    ''' Scratch distance reused for unrelated lengths: widths, seam lengths, arc lengths and tab
    ''' depths. Read it only right after the line that assigns it, because the next calculation
    ''' usually overwrites it.
    ''' </summary>
    Dim LegLength As Double = 0.0#
    ''' <summary>
    ''' P0 to P7 and P0a to P5a are scratch points for arc midpoints, tab corners and notch
    ''' positions. Several routines overwrite a P point while an earlier value is still needed
    ''' later, so the order of assignments matters.
    ''' </summary>
    Dim P0 As Point2d = New Point2d
    Dim P1 As Point2d = New Point2d
    Dim P2 As Point2d = New Point2d
    Dim P3 As Point2d = New Point2d
    Dim P4 As Point2d = New Point2d
    Dim P5 As Point2d = New Point2d
    Dim P6 As Point2d = New Point2d
    Dim P7 As Point2d = New Point2d
    Dim P0a As Point2d = New Point2d
    Dim P1a As Point2d = New Point2d
    Dim P2a As Point2d = New Point2d
    Dim P3a As Point2d = New Point2d
    Dim P4a As Point2d = New Point2d
    Dim P5a As Point2d = New Point2d
    Dim Int1 As Point2d = New Point2d
    ''' <summary>
    ''' Filled by BustCupAdjustment and passed on to DrawBustPt, CalcNeckShoulderPoints and the
    ''' bra-cup geometry in BraTopCorsetFront.
    ''' </summary>
    Dim BustAdj As Double = 0
    Dim BWaist As Double = 0.0#
    Dim Grain1 As Point2d = New Point2d
    Dim Grain2 As Point2d = New Point2d

    ''' <summary>
    ''' Drafts a two-piece front: a centre front on layer 101, mirrored about X=0, and a side front
    ''' on layer 100. A straight seam from FUDartPoint down to FWaistRightDt divides them. The side
    ''' front also carries the armhole curve from Obtuse to FArmDepth.
    ''' </summary>
    Friend Sub SixteenEarlyCorsetFront()
        Dim Obtuse As Point2d = New Point2d

        ' BustAdj must be filled before DrawBustPt reads it further down.
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        ' Sets the strap width to 1 in the shared settings before it is used here as the neckline
        ' distance to FUDartPoint. SixteenEarlyCorsetBack and EighteenCorsetBack size their straps
        ' from the same setting, so running this front also fixes their strap width at 1.
        udtSetting.StrapWidth = 1

        Depth = udtMeas.Cf / 3 * 2

        ' The CF runs along X=0 from CfLength above the waist to CfWaistDepth below it. For
        ' example, CfLength 12 and CfWaistDepth 1.5 give a CF line from (0, 12) to (0, -1.5).
        CfNeckPt.X = 0#
        CfNeckPt.Y = udtSetting.CfLength

        CfHem.X = 0#
        CfHem.Y = -udtSetting.CfWaistDepth

        ' The armhole point starts at the full front chest width, 2 below the top edge. With
        ' FChest 9 and CfLength 12 that is (-9, 10). The side waist sits at the front waist width
        ' on Y=0.
        FArmDepth.X = -FChest
        FArmDepth.Y = CfNeckPt.Y - 2

        FSideWaist.X = -FWaist
        FSideWaist.Y = 0#

        ' Locate receives FArmDepth as both its first point and its output, so the armhole point
        ' is replaced here. The armhole arc and the stored side seam length later use the moved
        ' point.
        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)

        ' Obtuse is the top corner of the side front, 2 in from the chest edge and 0.5 below the
        ' top line, where the strap seam from FUDartPoint ends. With FChest 9 and CfLength 12 it
        ' is (-7, 11.5).
        Obtuse.X = -(FChest - 2)
        Obtuse.Y = CfNeckPt.Y - 0.5

        ' dpP0 is a scratch point 0.25 left of the CF top. It serves as the middle point of the
        ' neckline curve both here and when the arc is drawn, so both calls see the same three
        ' points.
        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y

        ' FUDartPoint is taken on the curve through Obtuse, dpP0 and CfNeckPt, with the strap
        ' width as the distance. It becomes the top of the seam between the two front pieces.
        LocatePtArc(Obtuse, dpP0, CfNeckPt, udtSetting.StrapWidth, FUDartPoint)

        ' This 0.25 nudge from the side waist is the middle point for the waist curve. The same
        ' offset is rebuilt before the side front's lower edge is drawn.
        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y

        ' Cwd takes the same front share that SeventeenCorsetFront derives from FChest and FWaist,
        ' and that share shifts FWaistRightDt.
        Cwd = FWaist - FChest * 0.5
        ' FWaistRightDt is placed on the waist curve from CfHem toward FSideWaist, at the distance
        ' Cwd plus CfWaistDepth. FWaist 7, FChest 9 and CfWaistDepth 1.5 give Cwd 2.5 and a
        ' distance of 4.
        LocatePtArc(CfHem, dpP0, FSideWaist, Cwd + udtSetting.CfWaistDepth, FWaistRightDt)

        ' Everything up to the next SetLayer belongs to the centre front piece on layer 101.
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFRONT)

        DrawBustPt(BustAdj)

        ' The handle of the CF line is fetched right after DrawCF, so Last refers to that line;
        ' SetMirrorLineXData then tags it.
        DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' With seam allowance on, the CF line is continued by SeamAll past both ends. SeamAll
        ' 0.625 carries it from Y=12 to 12.625 and from -1.5 to -2.125, so the CF also crosses the
        ' allowance.
        If (udtSetting.SeamAll > 0) Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll

            DrawCF(CfNeckPt, dpP1)

            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.SeamAll

            DrawCF(CfHem, dpP1)
        End If

        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y

        ' Top edge of the centre front: an arc from CfNeckPt through the 0.25 offset to
        ' FUDartPoint.
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)

        ' This seam closes the centre front. The same segment is added again on layer 100 so each
        ' piece owns its copy of the shared edge.
        AddLineBP(FWaistRightDt, FUDartPoint)

        ' The lower edge curves from CfHem, which sits CfWaistDepth below the waist at CF, up to
        ' FWaistRightDt on Y=0.
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, FWaistRightDt)

        dpP0.X = -3
        dpP0.Y = FArmDepth.Y - 1

        ' DrawText reads gsPieceName, so the global is set right before each label is drawn.
        gsPieceName = "Front"
        DrawText(dpP0, 101)

        ' From here on the lines belong to the side front on layer 100.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFRONT)

        ' Straight strap seam from FUDartPoint to Obtuse. The triangle markings at both ends pair
        ' with the two triangles at the strap's top end in the back routine.
        AddLineBP(FUDartPoint, Obtuse)

        DrawTriangleMarking(FUDartPoint)
        DrawTriangleMarking(Obtuse)

        ' dpP0 is taken 0.25 down the side seam from FArmDepth and then passed to LinePt with
        ' gdRAngle. The resulting offset point bows the armhole arc between Obtuse and FArmDepth.
        Locate(FArmDepth, FSideWaist, 0.25, dpP0)
        LinePt(FArmDepth, dpP0, 0.25, gdRAngle, dpP0)

        AddArcBP(Obtuse, dpP0, FArmDepth)

        AddLineBP(FArmDepth, FSideWaist)
        ' Measured after FArmDepth was moved by Armdrop, so the back's side seam matches the
        ' length actually drawn.
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        ' Second copy of the shared seam, this time on the side front layer.
        AddLineBP(FWaistRightDt, FUDartPoint)

        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        ' Lower edge of the side front runs from FSideWaist through the 0.25 offset to
        ' FWaistRightDt, where it meets the centre front's lower edge.
        AddArcBP(FSideWaist, dpP0, FWaistRightDt)

        ' Vertical grainline 3 in from the armhole point, from 2 below FArmDepth down to 2 above
        ' the waist.
        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = FSideWaist.Y + 2

        DrawGrainline(dpP0, dpP1)

        dpP0.X = FArmDepth.X + 1.5
        dpP0.Y = FArmDepth.Y - 1

        gsPieceName = "Side Front"
        DrawText(dpP0, 100)

        ' Allowance is added per layer before separation, so it moves with each piece.
        If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFront, True)

        ' SeparatePieces gets layer 100 with offset (-4, 0). Layer 101 stays at the CF, where its
        ' mirror line was drawn.
        dpP0.X = -4
        dpP0.Y = 0#

        SeparatePieces(100, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts the back, a strap and a small tab. The back's side seam is sized from
    ''' gdFSideseamLength. The strap is drawn in its own frame at the origin on layer 107 and then
    ''' moved. The tab comes from GeneralFacing and is moved as layer 129.
    ''' </summary>
    Friend Sub SixteenEarlyCorsetBack()
        Dim Obtuse As Point2d = New Point2d
        Dim Obtuse2 As Point2d = New Point2d
        ' Offset is 0 here, so the CB shifts further down leave the centre back where it was
        ' drafted.
        Dim Offset As Integer = 0
        ' Length of the strap's straight edges; TabbedCorsetBack uses a fixed 25 instead.
        Dim dX As Double = 20

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2

        ' The centre back lies at X=-gdBodyWidth, so the back is drafted left of the front in the
        ' same frame. gdBodyWidth 20 puts it at X=-20.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength

        CbHem.X = CbNeckPt.X
        CbHem.Y = 0

        ' Provisional side waist, BWaist in from CB and 1 below the waist line. LocatePtArc then
        ' overwrites it with the point at distance BWaist on the curve starting at CbHem.
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)

        ' BArmDepth first gets a point 0.25 along a curve from BSideWaist back toward CbHem,
        ' turned with -gdRAngle. That gives only a direction from the side waist.
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        ' The back side seam gets gdFSideseamLength along that direction, so it matches the length
        ' the front stored.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        ' Horizontal width from CB to the side armhole point, measured at BArmDepth's height. CB
        ' at -20 and BArmDepth at -12 give 8.
        dpP0.Y = BArmDepth.Y

        LegLength = LINELENGTH(dpP0, BArmDepth)

        ' Obtuse sits halfway across that width and 1 above CfLength: (-16, 13) for the numbers
        ' above with CfLength 12. It is the back anchor of the strap.
        Obtuse.X = CbNeckPt.X + LegLength / 2
        Obtuse.Y = CbNeckPt.Y + 1
        ' Obtuse2 is first put 2 across and 0.5 down from Obtuse. Locate then uses that
        ' provisional point and the distance 2, and its result replaces Obtuse2.
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5

        Locate(Obtuse, Obtuse2, 2, Obtuse2)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' With Offset 0 these shifts change nothing; they only take effect if Offset is changed.
        CbNeckPt.X = CbNeckPt.X + Offset
        CbHem.X = CbHem.X + Offset

        AddLineBP(CbNeckPt, CbHem)

        ' Grainline 2 in from CB, stopping 1 short of the top and of the waist.
        dpP0.X = CbNeckPt.X + 2
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = CbHem.X + 2
        dpP1.Y = CbHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        ' Lower back edge from CbHem through a 0.25 offset to BSideWaist, the same curve
        ' LocatePtArc measured BWaist along.
        AddArcBP(CbHem, dpP0, BSideWaist)

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y

        ' Top edge from the CB top through a 0.25 offset to the strap anchor Obtuse.
        AddArcBP(CbNeckPt, dpP0, Obtuse)

        ' Same armhole offset as the front, but turned with -gdRAngle because the back's side seam
        ' runs the opposite way.
        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)

        ' The armhole arc starts at Obtuse2, so the short segment Obtuse to Obtuse2 forms the
        ' strap seam.
        AddArcBP(Obtuse2, dpP0, BArmDepth)

        ' The circle at Obtuse and the rectangle at Obtuse2 pair with the circle and rectangle at
        ' the two ends of the strap's base.
        AddLineBP(Obtuse, Obtuse2)

        CircleMarking(Obtuse)
        RectangleMarking(Obtuse2)

        dpP0.X = CbNeckPt.X + 3
        dpP0.Y = CfNeckPt.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' Add strap piece 107
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBACK)

        ' With StrapWidth 1 the strap base runs from (0, 0) to (-2, 0), one wider than the strap
        ' itself.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -(udtSetting.StrapWidth + 1)
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        CircleMarking(dpP1)
        RectangleMarking(dpP0)

        ' Outer strap edge straight up X=0 to the strap length dX.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dX
        AddLineBP(dpP0, dpP1)

        ' The inner edge at X=-StrapWidth comes down from dX only to Y=5. An arc through
        ' (-StrapWidth, 4.75) then flares it out to the wider base end.
        dpP0.X = -udtSetting.StrapWidth
        dpP0.Y = dX
        dpP1.X = -udtSetting.StrapWidth
        dpP1.Y = 5
        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.StrapWidth
        dpP0.Y = 5
        dpP1.X = -udtSetting.StrapWidth
        dpP1.Y = 4.75
        dpP2.X = -(udtSetting.StrapWidth + 1)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' The top end of the strap is StrapWidth wide. Its two triangle marks pair with the
        ' front's triangles at FUDartPoint and Obtuse.
        dpP0.X = 0
        dpP0.Y = dX
        dpP1.X = -udtSetting.StrapWidth
        dpP1.Y = dX
        AddLineBP(dpP0, dpP1)

        DrawTriangleMarking(dpP0)
        DrawTriangleMarking(dpP1)

        dpP0.X = -1
        dpP0.Y = 2

        gsPieceName = "Strap"
        DrawText(dpP0, 107)

        ' Seams go on the back and the strap before either is moved.
        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(107, colUCBack, True)

        ' The back moves by (-8, 0). The strap, drawn at the origin, moves by -(gdBodyWidth + 12):
        ' -32 for a body width of 20, clear of the back.
        dpP0.X = -8
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

        dpP0.X = -(gdBodyWidth + 12)
        dpP0.Y = 0

        SeparatePieces(107, dpP0)

        ' The facing size globals must be set before GeneralFacing reads them. The tab it produces
        ' is then moved as layer 129 by (3, 3).
        gdFacingLength = 1.5
        gdFacingWidth = 2

        gsPieceName = "Corset Tab"
        GeneralFacing(False, False)

        dpP0.X = 3
        dpP0.Y = 3

        SeparatePieces(129, dpP0)
    End Sub

    ''' <summary>
    ''' Same centre front and side front as SixteenEarlyCorsetFront. It adds a row of tab slits in a
    ''' band below the side front's waist, drawn where the other version draws a lower edge curve.
    ''' </summary>
    Friend Sub TabbedCorsetFront()
        Dim Obtuse As Point2d = New Point2d

        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        ' As in SixteenEarlyCorsetFront, this forces the shared strap width to 1 before it is used
        ' as the neckline distance.
        udtSetting.StrapWidth = 1

        Depth = udtMeas.Cf / 3 * 2

        CfNeckPt.X = 0
        CfNeckPt.Y = udtSetting.CfLength

        CfHem.X = 0
        CfHem.Y = -udtSetting.CfWaistDepth

        FArmDepth.X = -FChest
        FArmDepth.Y = CfNeckPt.Y - 2

        FSideWaist.X = -FWaist
        FSideWaist.Y = 0

        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)

        Obtuse.X = -(FChest - 2)
        Obtuse.Y = CfNeckPt.Y - 0.5

        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y

        LocatePtArc(Obtuse, dpP0, CfNeckPt, udtSetting.StrapWidth, FUDartPoint)

        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y

        Cwd = FWaist - FChest * 0.5
        LocatePtArc(CfHem, dpP0, FSideWaist, Cwd + udtSetting.CfWaistDepth, FWaistRightDt)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFRONT)

        DrawBustPt(BustAdj)

        DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        If (udtSetting.SeamAll > 0) Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll

            DrawCF(CfNeckPt, dpP1)

            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.SeamAll

            DrawCF(CfHem, dpP1)
        End If

        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y

        AddArcBP(CfNeckPt, dpP0, FUDartPoint)

        AddLineBP(FWaistRightDt, FUDartPoint)

        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, FWaistRightDt)

        dpP0.X = -3
        dpP0.Y = FArmDepth.Y - 1

        gsPieceName = "Front"
        DrawText(dpP0, 101)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFRONT)

        AddLineBP(FUDartPoint, Obtuse)

        DrawTriangleMarking(FUDartPoint)
        DrawTriangleMarking(Obtuse)

        Locate(FArmDepth, FSideWaist, 0.25, dpP0)
        LinePt(FArmDepth, dpP0, 0.25, gdRAngle, dpP0)

        AddArcBP(Obtuse, dpP0, FArmDepth)

        AddLineBP(FArmDepth, FSideWaist)
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        AddLineBP(FWaistRightDt, FUDartPoint)

        ' P1 lies 2 below FWaistRightDt, from a 2-step toward the side waist turned with gdRAngle.
        ' This is one corner of the tab band hanging under the side front waist.
        Locate(FWaistRightDt, FSideWaist, 2, P1)
        LinePt(FWaistRightDt, P1, 2, gdRAngle, P1)
        AddLineBP(FWaistRightDt, P1)

        ' P0 is the matching corner under FSideWaist, turned with -gdRAngle because it starts from
        ' the other end. The line P1 to P0 is the band's lower edge.
        Locate(FSideWaist, CfHem, 2, P0)
        LinePt(FSideWaist, P0, 2, -gdRAngle, P0)
        AddLineBP(FSideWaist, P0)
        AddLineBP(P1, P0)

        ' P2 to P5 divide P1–P0 into fifths. A band 5 long gives points at 1, 2, 3 and 4 from P1.
        LegLength = LINELENGTH(P1, P0)
        Locate(P1, P0, LegLength * 0.2, P2)
        Locate(P1, P0, LegLength * 0.4, P3)
        Locate(P1, P0, LegLength * 0.6, P4)
        Locate(P1, P0, LegLength * 0.8, P5)

        ' LegLength becomes one fifth of the band, the slit length. Each slit is set off from the
        ' previous division point, so all four stand at the same angle to the edge.
        LegLength = LegLength * 0.2
        LinePt(P2, P1, LegLength, gdRAngle, P2a)
        DrawMarkings(P2, P2a)
        LinePt(P3, P2, LegLength, gdRAngle, P3a)
        DrawMarkings(P3, P3a)
        LinePt(P4, P3, LegLength, gdRAngle, P4a)
        DrawMarkings(P4, P4a)
        LinePt(P5, P4, LegLength, gdRAngle, P5a)
        DrawMarkings(P5, P5a)

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = FSideWaist.Y + 2

        DrawGrainline(dpP0, dpP1)

        dpP0.X = FArmDepth.X + 1.5
        dpP0.Y = FArmDepth.Y - 1

        gsPieceName = "Side Front"
        DrawText(dpP0, 100)

        If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFront, True)

        dpP0.X = -4
        dpP0.Y = 0#

        SeparatePieces(100, dpP0)
    End Sub

    ''' <summary>
    ''' Strapped back with a tab band. The CB moves 1 toward the side and runs down to
    ''' -CfWaistDepth. The strap has fixed dimensions, 2 wide at the base and 25 long, that ignore
    ''' StrapWidth.
    ''' </summary>
    Friend Sub TabbedCorsetBack()

        Dim Obtuse As Point2d = New Point2d
        Dim Obtuse2 As Point2d = New Point2d

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength

        CbHem.X = CbNeckPt.X
        CbHem.Y = 0

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)

        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        dpP0.Y = BArmDepth.Y

        LegLength = LINELENGTH(dpP0, BArmDepth)

        Obtuse.X = CbNeckPt.X + LegLength / 2
        Obtuse.Y = CbNeckPt.Y + 1
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5
        Locate(Obtuse, Obtuse2, 2, Obtuse2)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The CB is shifted 1 toward the side. The earlier side seam construction used the
        ' unshifted CbHem at Y=0.
        CbNeckPt.X = CbNeckPt.X + 1
        CbHem.X = CbHem.X + 1
        ' The CB is extended below the waist so the tab band below starts from this lower CB
        ' point.
        CbHem.Y = -udtSetting.CfWaistDepth

        AddLineBP(CbNeckPt, CbHem)

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        ' The bottom of this back is formed by the tab band drawn from CbHem and BSideWaist below,
        ' not by a waist curve.
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP0, Obtuse)

        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)

        AddArcBP(Obtuse2, dpP0, BArmDepth)

        AddLineBP(Obtuse, Obtuse2)

        ' Same band construction as the front, but the turn signs are swapped because here the
        ' band runs from the CB toward the side.
        Locate(CbHem, BSideWaist, 2, P1)
        LinePt(CbHem, P1, 2, -gdRAngle, P1)
        AddLineBP(CbHem, P1)

        Locate(BSideWaist, CbHem, 2, P0)
        LinePt(BSideWaist, P0, 2, gdRAngle, P0)
        AddLineBP(BSideWaist, P0)
        AddLineBP(P1, P0)

        LegLength = LINELENGTH(P1, P0)
        Locate(P1, P0, LegLength * 0.2, P2)
        Locate(P1, P0, LegLength * 0.4, P3)
        Locate(P1, P0, LegLength * 0.6, P4)
        Locate(P1, P0, LegLength * 0.8, P5)

        ' Slits are one fifth of the band long, turned with -gdRAngle to match the band's
        ' direction.
        LegLength = LegLength * 0.2
        LinePt(P2, P1, LegLength, -gdRAngle, P2a)
        DrawMarkings(P2, P2a)
        LinePt(P3, P2, LegLength, -gdRAngle, P3a)
        DrawMarkings(P3, P3a)
        LinePt(P4, P3, LegLength, -gdRAngle, P4a)
        DrawMarkings(P4, P4a)
        LinePt(P5, P4, LegLength, -gdRAngle, P5a)
        DrawMarkings(P5, P5a)


        dpP0.X = CbNeckPt.X + 3
        dpP0.Y = CfNeckPt.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBACK)

        ' Fixed strap: base (0, 0) to (-2, 0), outer edge up X=0 to 25, inner edge at X=-1 down to
        ' 5, then the flare to the base end.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -2
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 25

        AddLineBP(dpP0, dpP1)

        dpP0.X = -1
        dpP0.Y = 25
        dpP1.X = -1
        dpP1.Y = 5

        AddLineBP(dpP0, dpP1)

        dpP0.X = -1
        dpP0.Y = 5

        dpP1.X = -1
        dpP1.Y = 4.75

        dpP2.X = -2
        dpP2.Y = 0

        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = 25
        dpP1.X = -1
        dpP1.Y = 25

        AddLineBP(dpP0, dpP1)

        dpP0.X = -1
        dpP0.Y = 2

        gsPieceName = "Strap"
        DrawText(dpP0, 107)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(107, colUCBack, True)

        dpP0.X = -7
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

        dpP0.X = -(gdBodyWidth + 10)
        dpP0.Y = 0

        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Strapless back with no tabs. The top runs flat for 3 from CB and then curves down into the
    ''' armhole. The strap anchors are still computed, but only to find where that curve meets the
    ''' armhole.
    ''' </summary>
    Friend Sub TudorCorsetStraplessBack()
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength

        CbHem.X = CbNeckPt.X
        CbHem.Y = 0

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)

        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        dpP0.Y = BArmDepth.Y

        LegLength = LINELENGTH(dpP0, BArmDepth)

        ' Obtuse and Obtuse2 are built exactly as in the strapped backs. Here they only supply the
        ' start of the curve used to find P2.
        Dim Obtuse As Point2d
        Dim Obtuse2 As Point2d
        Obtuse.X = CbNeckPt.X + LegLength / 2
        Obtuse.Y = CbNeckPt.Y + 1
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5

        Locate(Obtuse, Obtuse2, 2, Obtuse2)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        CbNeckPt.X = CbNeckPt.X + 1
        CbHem.X = CbHem.X + 1

        AddLineBP(CbNeckPt, CbHem)

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        AddArcBP(CbHem, dpP0, BSideWaist)

        AddLineBP(BArmDepth, BSideWaist)


        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)

        ' P2 is the middle of the armhole curve that would run from Obtuse2. The armhole is drawn
        ' only from P2 down, and the neckline curve ends at P2.
        LocateMidArc(Obtuse2, dpP0, BArmDepth, P2)
        AddArcBP(P2, dpP0, BArmDepth)

        ' Flat top section 3 long from the CB, at the CB top's height.
        P0.X = CbNeckPt.X + 3
        P0.Y = CbNeckPt.Y
        AddLineBP(CbNeckPt, P0)

        ' The neckline curves from the end of the flat section through a 0.25 offset down to P2 on
        ' the armhole.
        P1.X = P0.X + 0.25
        P1.Y = P0.Y
        AddArcBP(P0, P1, P2)

        dpP0.X = CbNeckPt.X + 3
        dpP0.Y = CfNeckPt.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' Only the back layer is drawn here, so only layer 104 gets seams and is separated.
        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)

        dpP0.X = -7
        dpP0.Y = 0

        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Strapless back like TudorCorsetStraplessBack, plus the tab band below the waist used by
    ''' TabbedCorsetBack. Here the CB stays at the waist instead of dropping by CfWaistDepth.
    ''' </summary>
    Friend Sub TabbedStraplessCorsetBack()
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength

        CbHem.X = CbNeckPt.X
        CbHem.Y = 0

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)

        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        dpP0.Y = BArmDepth.Y

        LegLength = LINELENGTH(dpP0, BArmDepth)

        Dim Obtuse As Point2d
        Dim Obtuse2 As Point2d
        Obtuse.X = CbNeckPt.X + LegLength / 2
        Obtuse.Y = CbNeckPt.Y + 1
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5

        Locate(Obtuse, Obtuse2, 2, Obtuse2)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        CbNeckPt.X = CbNeckPt.X + 1
        CbHem.X = CbHem.X + 1

        AddLineBP(CbNeckPt, CbHem)

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        AddLineBP(BArmDepth, BSideWaist)

        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)

        ' P2 is used for the neckline curve before the tab construction below overwrites it as a
        ' division point.
        LocateMidArc(Obtuse2, dpP0, BArmDepth, P2)
        AddArcBP(P2, dpP0, BArmDepth)

        P0.X = CbNeckPt.X + 3
        P0.Y = CbNeckPt.Y
        AddLineBP(CbNeckPt, P0)

        P1.X = P0.X + 0.25
        P1.Y = P0.Y
        AddArcBP(P0, P1, P2)

        ' The tab band hangs from CbHem and BSideWaist and forms the piece's bottom; no waist
        ' curve is drawn.
        Locate(CbHem, BSideWaist, 2, P1)
        LinePt(CbHem, P1, 2, -gdRAngle, P1)
        AddLineBP(CbHem, P1)

        Locate(BSideWaist, CbHem, 2, P0)
        LinePt(BSideWaist, P0, 2, gdRAngle, P0)
        AddLineBP(BSideWaist, P0)
        AddLineBP(P1, P0)

        LegLength = LINELENGTH(P1, P0)
        ' Fifths of the band; P2 now means a division point, no longer the neckline end.
        Locate(P1, P0, LegLength * 0.2, P2)
        Locate(P1, P0, LegLength * 0.4, P3)
        Locate(P1, P0, LegLength * 0.6, P4)
        Locate(P1, P0, LegLength * 0.8, P5)

        LegLength = LegLength * 0.2
        LinePt(P2, P1, LegLength, -gdRAngle, P2a)
        DrawMarkings(P2, P2a)
        LinePt(P3, P2, LegLength, -gdRAngle, P3a)
        DrawMarkings(P3, P3a)
        LinePt(P4, P3, LegLength, -gdRAngle, P4a)
        DrawMarkings(P4, P4a)
        LinePt(P5, P4, LegLength, -gdRAngle, P5a)
        DrawMarkings(P5, P5a)

        dpP0.X = CbNeckPt.X + 3
        dpP0.Y = CfNeckPt.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)

        dpP0.X = -7
        dpP0.Y = 0

        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Two-piece front with a vertical seam under FUDartPoint. The side front keeps half the chest
    ''' width at the waist, and the centre front gets the rest of FWaist, so the gap between the two
    ''' seam lines is the waist suppression.
    ''' </summary>
    Friend Sub SeventeenCorsetFront()

        'get measurements
        Call BustCupAdjustment(BustAdj)
        ' GetChest and GetWaist fill FChest, BChest, FWaist and BWaist through their arguments
        ' before any point below uses them.
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)

        CfNeckPt.X = 0#
        CfNeckPt.Y = udtSetting.CfLength
        CfHem.X = 0#
        CfHem.Y = -udtSetting.CfWaistDepth
        FArmDepth.X = -FChest
        FArmDepth.Y = CfNeckPt.Y - 2
        ' FSideWaist copies FArmDepth.X before Locate moves FArmDepth, so the side waist stays at
        ' -FChest.
        FSideWaist.X = FArmDepth.X
        FSideWaist.Y = 0#

        ' FArmDepth is moved by Armdrop relative to FSideWaist. The armhole arcs and the stored
        ' side seam length use this moved point.
        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth) 'depth of armscye

        ' The seam point sits at half the chest width and 0.75 above the top line. FWaistLeftDt
        ' lies straight below it on the waist.
        FUDartPoint.X = -(FChest * 0.5)
        FUDartPoint.Y = CfNeckPt.Y + 0.75

        FWaistLeftDt.X = FUDartPoint.X
        FWaistLeftDt.Y = 0#

        dpP0.X = FWaistLeftDt.X
        dpP0.Y = 0.0#
        ' Both points are on Y=0, so LegLength is FChest/2. FChest 9 gives 4.5.
        LegLength = LINELENGTH(FSideWaist, dpP0)
        ' The centre front keeps what is left of the front waist: FWaist 7 gives Cwd 2.5. The gap
        ' between FWaistLeftDt at -4.5 and FWaistRightDt at -2.5 is 2, which equals FChest minus
        ' FWaist.
        Cwd = FWaist - LegLength

        FWaistRightDt.X = -Cwd
        FWaistRightDt.Y = 0.0#

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        Call DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If (udtSetting.SeamAll > 0) Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
            Call DrawCF(CfNeckPt, dpP1)
            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawCF(CfHem, dpP1)
        End If

        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)
        ' The centre front's side edge runs from the waist seam point up to FUDartPoint.
        AddLineBP(FWaistRightDt, FUDartPoint)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        ' Below the waist the seam drops half the CF depth. With CfWaistDepth 1.5 the lower corner
        ' is (-2.5, -0.75), and the lower edge curves from CfHem to it.
        dpP1.X = FWaistRightDt.X
        dpP1.Y = FWaistRightDt.Y - (udtSetting.CfWaistDepth / 2)
        AddArcBP(CfHem, dpP0, dpP1)
        AddLineBP(FWaistRightDt, dpP1)

        'add name
        dpP0.X = -3
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Front"
        Call DrawText(dpP0, 101)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' The armhole is two arcs meeting at the midpoint P0 of FArmDepth and FUDartPoint, each
        ' bowed by its own 0.25 offset.
        LocateMid(FArmDepth, FUDartPoint, P0)
        dpP0.X = FArmDepth.X + 0.25
        dpP0.Y = FArmDepth.Y
        AddArcBP(FArmDepth, dpP0, P0)
        dpP0.X = FUDartPoint.X - 0.25
        dpP0.Y = FUDartPoint.Y
        AddArcBP(FUDartPoint, dpP0, P0)
        CircleMarking(FUDartPoint)
        AddLineBP(FArmDepth, FSideWaist)
        ' Stored after FArmDepth was moved, for the back routines.
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        ' The side front's seam is vertical from FUDartPoint down to FWaistLeftDt.
        AddLineBP(FWaistLeftDt, FUDartPoint)
        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        ' Like the centre front, the side front's seam continues half CfWaistDepth below the
        ' waist, so both pieces end at the same depth on the shared seam.
        dpP1.X = FWaistLeftDt.X
        dpP1.Y = FWaistLeftDt.Y - (udtSetting.CfWaistDepth / 2)
        AddArcBP(FSideWaist, dpP0, dpP1)
        AddLineBP(FWaistLeftDt, dpP1)

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = FSideWaist.Y + 2

        DrawGrainline(dpP0, dpP1)
        dpP0.X = FArmDepth.X + 1.5
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 100)
        If (udtSetting.SeamAll > 0) Then Call AddSeams(100, colUFront, True)
        If (udtSetting.SeamAll > 0) Then Call AddSeams(101, colUCFront, True)
        dpP0.X = -4
        dpP0.Y = 0#
        SeparatePieces(100, dpP0)
    End Sub

    ''' <summary>
    ''' Strapped back like SixteenEarlyCorsetBack, without the strap notch markings. The strap has
    ''' fixed dimensions (2-wide base, 25 long) and the grainline is 1 in from CB.
    ''' </summary>
    Friend Sub SeventeenCorsetBack()
        Dim Obtuse As Point2d
        Dim Obtuse2 As Point2d
        ' Offset 0 leaves the CB where it was drafted.
        Dim Offset As Integer = 0
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength
        CbHem.X = CbNeckPt.X
        CbHem.Y = 0
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        'find side armscye
        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        'find side outside armscye point
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        dpP0.Y = BArmDepth.Y
        LegLength = LINELENGTH(dpP0, BArmDepth)
        ' Strap anchor at half the CB-to-armhole width, 1 above CfLength.
        Obtuse.X = CbNeckPt.X + LegLength / 2

        Obtuse.Y = CbNeckPt.Y + 1
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5

        Locate(Obtuse, Obtuse2, 2, Obtuse2)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        CbNeckPt.X = CbNeckPt.X + Offset
        CbHem.X = CbHem.X + Offset
        AddLineBP(CbNeckPt, CbHem)
        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        AddArcBP(CbHem, dpP0, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, Obtuse)
        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)
        AddArcBP(Obtuse2, dpP0, BArmDepth)
        AddLineBP(Obtuse, Obtuse2)

        dpP0.X = CbNeckPt.X + 3
        dpP0.Y = CfNeckPt.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)
        ' Add strap piece 107
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBACK)
        ' Strap drawn in its own frame at the origin, as in TabbedCorsetBack.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 25
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = 25
        dpP1.X = -1
        dpP1.Y = 5
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = 5
        dpP1.X = -1
        dpP1.Y = 4.75
        dpP2.X = -2
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0
        dpP0.Y = 25
        dpP1.X = -1
        dpP1.Y = 25
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = 2

        gsPieceName = "Strap"
        DrawText(dpP0, 107)
        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(107, colUCBack, True)
        dpP0.X = -7
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        ' Strap moves by -(gdBodyWidth + 10): -30 for a body width of 20.
        dpP0.X = -(gdBodyWidth + 10)
        dpP0.Y = 0
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Follows the same steps as TabbedStraplessCorsetBack: a strapless top with a flat CB section
    ''' and neckline curve into the armhole, plus a tab band from CbHem to BSideWaist.
    ''' </summary>
    Friend Sub TabbedStraplessCorset2Back()
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength

        CbHem.X = CbNeckPt.X
        CbHem.Y = 0

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)

        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        dpP0.Y = BArmDepth.Y

        LegLength = LINELENGTH(dpP0, BArmDepth)

        Dim Obtuse As Point2d
        Dim Obtuse2 As Point2d

        Obtuse.X = CbNeckPt.X + LegLength / 2
        Obtuse.Y = CbNeckPt.Y + 1
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5

        Locate(Obtuse, Obtuse2, 2, Obtuse2)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        CbNeckPt.X = CbNeckPt.X + 1
        CbHem.X = CbHem.X + 1

        AddLineBP(CbNeckPt, CbHem)

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        AddLineBP(BArmDepth, BSideWaist)

        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)

        ' P2 serves as the neckline end before the tab division overwrites it.
        LocateMidArc(Obtuse2, dpP0, BArmDepth, P2)
        AddArcBP(P2, dpP0, BArmDepth)

        P0.X = CbNeckPt.X + 3
        P0.Y = CbNeckPt.Y
        AddLineBP(CbNeckPt, P0)

        P1.X = P0.X + 0.25
        P1.Y = P0.Y
        AddArcBP(P0, P1, P2)

        Locate(CbHem, BSideWaist, 2, P1)
        LinePt(CbHem, P1, 2, -gdRAngle, P1)
        AddLineBP(CbHem, P1)

        Locate(BSideWaist, CbHem, 2, P0)
        LinePt(BSideWaist, P0, 2, gdRAngle, P0)
        AddLineBP(BSideWaist, P0)
        AddLineBP(P1, P0)

        LegLength = LINELENGTH(P1, P0)
        Locate(P1, P0, LegLength * 0.2, P2)
        Locate(P1, P0, LegLength * 0.4, P3)
        Locate(P1, P0, LegLength * 0.6, P4)
        Locate(P1, P0, LegLength * 0.8, P5)

        LegLength = LegLength * 0.2
        LinePt(P2, P1, LegLength, -gdRAngle, P2a)
        DrawMarkings(P2, P2a)
        LinePt(P3, P2, LegLength, -gdRAngle, P3a)
        DrawMarkings(P3, P3a)
        LinePt(P4, P3, LegLength, -gdRAngle, P4a)
        DrawMarkings(P4, P4a)
        LinePt(P5, P4, LegLength, -gdRAngle, P5a)
        DrawMarkings(P5, P5a)

        dpP0.X = CbNeckPt.X + 3
        dpP0.Y = CfNeckPt.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)

        dpP0.X = -7
        dpP0.Y = 0

        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts a single stay piece around a side seam at X=0. The front runs to the right to FChest
    ''' and FWaist, the back to the left to -BChest and -BWaist, and the side seam is drawn as a
    ''' marking, not a cut edge. AlignPieces then moves the piece so its CF is vertical at X=0.
    ''' </summary>
    Friend Sub RenaissanceStay()

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)

        ' The side seam runs straight from the armhole at CfLength-2 down to the origin.
        FArmDepth.X = 0.0#
        FArmDepth.Y = udtSetting.CfLength - 2

        FSideWaist.X = 0.0#
        FSideWaist.Y = 0.0#

        ' The front reaches FChest at the top and FWaist at the waist on the positive side. FChest
        ' 9 and FWaist 7 give a CF slanting from (9, 12) to (7, 0) before the hem is moved.
        CfNeckPt.X = FChest
        CfNeckPt.Y = udtSetting.CfLength

        CbNeckPt.X = -BChest
        ' The back top sits 1 lower than the front top.
        CbNeckPt.Y = CfNeckPt.Y - 1

        CfHem.X = FWaist
        CfHem.Y = 0#

        CbHem.X = -BWaist
        CbHem.Y = 0#

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' CfHem is moved along the CF line using the negative CfWaistDepth as distance from
        ' CfNeckPt.
        Locate(CfHem, CfNeckPt, -udtSetting.CfWaistDepth, CfHem)

        ' With BraClosure 6 the CF is a plain edge; any other value draws it as a mirror line,
        ' with SeamAll extensions when seams are on.
        Select Case udtStyle.BraClosure
            Case 6
                AddLineBP(CfNeckPt, CfHem)
            Case Else
                Call DrawCF(CfNeckPt, CfHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
                If (udtSetting.SeamAll > 0) Then
                    ' Each extension point is found from one end with the distance -SeamAll toward
                    ' the other end. The short DrawCF pieces join each end to its extension.
                    Locate(CfNeckPt, CfHem, -udtSetting.SeamAll, dpP0)
                    Locate(CfHem, CfNeckPt, -udtSetting.SeamAll, dpP1)
                    Call DrawCF(CfNeckPt, dpP0)
                    Call DrawCF(CfHem, dpP1)
                End If
        End Select

        ' The top front edge is two arcs meeting at P0, the midpoint of the armhole point and
        ' CfNeckPt, each bowed by a 0.25 offset.
        LocateMid(FArmDepth, CfNeckPt, P0)
        dpP0.X = FArmDepth.X + 0.25
        dpP0.Y = FArmDepth.Y
        AddArcBP(FArmDepth, dpP0, P0)
        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP0, P0)

        ' The lower front edge is built the same way from the side waist to CfHem.
        LocateMid(FSideWaist, CfHem, P0)
        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        AddArcBP(FSideWaist, dpP0, P0)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, P0)

        ' The side seam is a marking line, so front and back stay one piece.
        DrawMarkings(FArmDepth, FSideWaist)

        ' The back top edge uses two arcs meeting at P1, the midpoint of the armhole point and
        ' CbNeckPt.
        LocateMid(FArmDepth, CbNeckPt, P1)
        dpP0.X = FArmDepth.X - 0.25
        dpP0.Y = FArmDepth.Y
        AddArcBP(FArmDepth, dpP0, P1)
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, P1)

        ' CbHem is moved along the CB line with distance -1 from its waist position.
        Locate(CbHem, CbNeckPt, -1, CbHem)

        ' BraClosure 5 makes the CB a plain edge; other values draw it as a mirror line with
        ' SeamAll extensions.
        Select Case udtStyle.BraClosure
            Case 5
                AddLineBP(CbNeckPt, CbHem)
            Case Else
                DrawCB(CbNeckPt, CbHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If (udtSetting.SeamAll > 0) Then
                    Locate(CbNeckPt, CbHem, -udtSetting.SeamAll, dpP0)
                    Locate(CbHem, CbNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawCB(CbNeckPt, dpP0)
                    DrawCB(CbHem, dpP1)
                End If
        End Select

        ' The lower back edge curves from the side waist through a 0.25 offset to CbHem.
        dpP0.X = FSideWaist.X - 0.25
        dpP0.Y = FSideWaist.Y
        AddArcBP(FSideWaist, dpP0, CbHem)

        ' Seams are added before AlignPieces, so the allowance moves and turns with the piece.
        If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)

        ' The target of the alignment is the vertical line X=0 from Y=Cf down to the origin.
        ' CfNeckPt and CfHem are matched to these two points.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf
        dpP1.X = 0
        dpP1.Y = 0
        AlignPieces(100, CfNeckPt, CfHem, dpP0, dpP1)

        ' The label is placed after alignment, so (-3, 6) is in the final frame.
        dpP0.X = -3
        dpP0.Y = 6
        gsPieceName = "Corset Stay 1"
        DrawStyleText(dpP0, 100)
    End Sub

    ''' <summary>
    ''' Stay like RenaissanceStay, but the lower edge is cut into tabs. The back has three tabs with
    ''' two gaps. The front has one tab between P6 and P7, with curves on either side.
    ''' </summary>
    Friend Sub TabbedRenaissanceStay()

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)

        FArmDepth.X = 0.0#
        FArmDepth.Y = udtSetting.CfLength - 2

        FSideWaist.X = 0.0#
        FSideWaist.Y = 0.0#

        CfNeckPt.X = FChest
        CfNeckPt.Y = udtSetting.CfLength

        CbNeckPt.X = -BChest
        CbNeckPt.Y = CfNeckPt.Y - 1

        CfHem.X = FWaist
        CfHem.Y = 0#

        CbHem.X = -BWaist
        CbHem.Y = 0#

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        Locate(CfHem, CfNeckPt, -udtSetting.CfWaistDepth, CfHem)

        Select Case udtStyle.BraClosure
            Case 6
                AddLineBP(CfNeckPt, CfHem)
            Case Else
                Call DrawCF(CfNeckPt, CfHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
                If (udtSetting.SeamAll > 0) Then
                    Locate(CfNeckPt, CfHem, -udtSetting.SeamAll, dpP0)
                    Locate(CfHem, CfNeckPt, -udtSetting.SeamAll, dpP1)
                    Call DrawCF(CfNeckPt, dpP0)
                    Call DrawCF(CfHem, dpP1)
                End If
        End Select

        LocateMid(FArmDepth, CfNeckPt, P0)
        dpP0.X = FArmDepth.X + 0.25
        dpP0.Y = FArmDepth.Y
        AddArcBP(FArmDepth, dpP0, P0)
        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP0, P0)

        ' P0 is the midpoint of the side waist and CfHem. Only the curve from CfHem to P0 is drawn
        ' as an arc; the rest of the front lower edge comes from the tab lines further down.
        LocateMid(FSideWaist, CfHem, P0)
        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        ' The front lower edge from CfHem ends at P0, which the tab construction later joins to
        ' P7.
        AddArcBP(CfHem, dpP0, P0)

        DrawMarkings(FArmDepth, FSideWaist)

        LocateMid(FArmDepth, CbNeckPt, P1)
        dpP0.X = FArmDepth.X - 0.25
        dpP0.Y = FArmDepth.Y
        AddArcBP(FArmDepth, dpP0, P1)
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, P1)

        Locate(CbHem, CbNeckPt, -1, CbHem)

        Select Case udtStyle.BraClosure
            Case 5
                AddLineBP(CbNeckPt, CbHem)
            Case Else
                DrawCB(CbNeckPt, CbHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If (udtSetting.SeamAll > 0) Then
                    Locate(CbNeckPt, CbHem, -udtSetting.SeamAll, dpP0)
                    Locate(CbHem, CbNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawCB(CbNeckPt, dpP0)
                    DrawCB(CbHem, dpP1)
                End If
        End Select

        dpP0.X = FSideWaist.X - 0.25
        dpP0.Y = FSideWaist.Y
        ' LegLength is the length of the back's lower curve from the side waist to CbHem. Its
        ' fifths set both the tab positions and the tab depth.
        LegLength = LENGTHOFARC(FSideWaist, dpP0, CbHem)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y
        ' P6 and P7 lie 0.2 and 0.4 of that length along the front curve from the side waist
        ' toward P0. They are the two sides of the front tab.
        LocatePtArc(FSideWaist, dpP1, P0, LegLength * 0.2, P6)
        LocatePtArc(FSideWaist, dpP1, P0, LegLength * 0.4, P7)

        ' P2 to P5 sit at fifths along the back curve from CbHem. A 10-long curve puts them at 2,
        ' 4, 6 and 8.
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.2, P2)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.4, P3)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.6, P4)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.8, P5)
        ' From here LegLength is the tab depth, one fifth of the back curve: 2 in the example.
        LegLength = LegLength * 0.2

        ' P1 is one tab depth from CbHem on the CB line, with a negative distance, as the corner
        ' of the first tab.
        Locate(CbHem, CbNeckPt, -LegLength, P1)
        ' BraClosure 5 draws the CB tab edge as a line. BraClosure 6 draws it as markings, with a
        ' SeamAll extension when seams are on. Other values draw no CB edge here.
        Select Case udtStyle.BraClosure
            Case 5
                AddLineBP(CbHem, P1)
            Case 6
                Locate(P1, CbHem, -udtSetting.SeamAll, dpP1)

                DrawMarkings(CbHem, P1)
                If (udtSetting.SeamAll > 0) Then
                    DrawMarkings(CbHem, dpP1)
                End If
        End Select

        ' The first tab runs from CbHem to P2: its side P2–P2a and bottom P1–P2a.
        LinePt(P2, CbHem, LegLength, gdRAngle, P2a)
        AddLineBP(P2, P2a)
        AddLineBP(P1, P2a)
        ' Between P2 and P3 and between P4 and P5 the edge follows the body line, forming the two
        ' gaps between tabs.
        AddLineBP(P2, P3)

        LinePt(P3, P2, LegLength, gdRAngle, P3a)
        AddLineBP(P3, P3a)
        ' The middle tab hangs from P3 and P4 with bottom P3a–P4a. The last tab hangs from P5 to
        ' the side waist.
        AddLineBP(P5, P4)

        LinePt(P4, P3, LegLength, gdRAngle, P4a)
        AddLineBP(P4, P4a)
        ' The bottom of the middle tab.
        AddLineBP(P3a, P4a)

        LinePt(P5, P4, LegLength, gdRAngle, P5a)
        AddLineBP(P5, P5a)

        ' P1 now becomes the corner one tab depth below the side waist, on the side seam line,
        ' closing the last back tab with P5a.
        Locate(FSideWaist, FArmDepth, -LegLength, P1)

        AddLineBP(FSideWaist, P1)
        AddLineBP(P1, P5a)

        ' The front tab drops LegLength straight down from P6. Its other side at P7 drops to the
        ' same Y, and P2–P1 is its bottom.
        P1.X = P6.X
        P1.Y = P6.Y - LegLength
        AddLineBP(P6, P1)
        P2.X = P7.X
        P2.Y = P1.Y

        AddLineBP(P7, P2)
        AddLineBP(P2, P1)
        ' Joins the drawn front curve at P0 to the tab side at P7.
        AddLineBP(P0, P7)

        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        ' The remaining front edge curves from the side waist to P6, where the front tab starts.
        AddArcBP(FSideWaist, dpP0, P6)

        If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf
        dpP1.X = 0
        dpP1.Y = 0
        AlignPieces(100, CfNeckPt, CfHem, dpP0, dpP1)

        dpP0.X = -3
        dpP0.Y = 6
        gsPieceName = "Corset Stay 1"
        DrawStyleText(dpP0, 100)
    End Sub

    ''' <summary>
    ''' Drafts the front of a waist cincher in three pieces: front (100), front centre panel (102)
    ''' and side front (103). Two vertical seams separate them, one under FUDartPoint and one 3 to
    ''' its left, each taking part of the waist suppression. The top is level at FArmDepth.Y and the
    ''' seams run below the hip to a stepped hem. The back is then drawn by WaistCincherBack.
    ''' </summary>
    Friend Sub WaistCincher()
        Dim SideTopPt As Point2d = New Point2d
        Dim SideBottomPt As Point2d = New Point2d
        Dim DartCenterPt As Point2d = New Point2d
        Dim DartPt As Point2d = New Point2d
        Dim RefPt As Point2d = New Point2d
        ' WaistCincherBack runs inside this Try, so its failures are also caught here.
        Try
            Dim DartRight As Point2d
            Dim DartLeft As Point2d
            Dim SideDartLeft As Point2d
            Dim SideDartRight As Point2d
            Dim SideDartTop As Point2d
            Dim SideDartBottom As Point2d
            Dim SideHemPt As Point2d

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFRONT)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' The lower seam point sits half the hip depth below the waist.
            FLDartPoint.Y = -udtSetting.HipDepth / 2#

            FrontFinLength = -udtSetting.FinLength
            ' The front dart count is set in the shared style before GetFrontDartWidth is called.
            udtStyle.NumFTorsoDarts = 1
            Depth = udtMeas.Cb / 2
            ' The returned width is halved, and each seam takes half of what remains on either
            ' side. A width of 2 becomes 1, putting the seam legs 0.5 either side of
            ' FUDartPoint.X.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            FWDart = FWDart / 2
            ' CalcSheathSideBustDart fills FSideWaist and FArmDepth among other outputs. The next
            ' lines overwrite FSideWaist.X and FArmDepth.Y.
            CalcSheathSideBustDart(SideTopPt, SideBottomPt, FSideWaist, FArmDepth, DartCenterPt, DartPt)
            Dim SideAngle As Double = CalcAngle(FUDartPoint, SideTopPt, SideBottomPt)
            ' The side waist sits 1.5 in from the hip width, so the side seam flares out to -FHip
            ' at the hem.
            FSideWaist.X = -(FHip - 1.5)
            ' The top edge sits 3 below FUDartPoint. FUDartPoint itself is moved down to this
            ' level further on.
            FArmDepth.Y = FUDartPoint.Y - 3


            Depth = udtMeas.Cb / 2
            ' With FUDartPoint.X -4 and a halved width of 1, the seam points are at -3.5 and -4.5.
            DartRight.X = FUDartPoint.X + FWDart / 2
            DartRight.Y = 0
            DartLeft.X = FUDartPoint.X - FWDart / 2
            DartLeft.Y = 0

            ' The second seam is centred 3 further out. With the same numbers its legs are at -7.5
            ' and -6.5, and its top is at -7.
            SideDartLeft.X = FUDartPoint.X - 3 - FWDart / 2
            SideDartLeft.Y = 0
            SideDartRight.X = FUDartPoint.X - 3 + FWDart / 2
            SideDartRight.Y = 0

            SideDartTop.X = FUDartPoint.X - 3
            SideDartTop.Y = FUDartPoint.Y
            SideDartBottom.X = SideDartTop.X
            ' The second seam runs straight down to hem level, unlike the first, which bends at
            ' FLDartPoint.
            SideDartBottom.Y = FrontFinLength

            ' The side hem point sits at the full hip width on the hem level.
            SideHemPt.X = -FHip
            SideHemPt.Y = FrontFinLength

            ' All top points now share FArmDepth.Y, so the top edge is one horizontal line across
            ' the pieces.
            FUDartPoint.Y = FArmDepth.Y
            SideDartTop.Y = FUDartPoint.Y
            CfNeckPt.X = 0
            CfNeckPt.Y = FArmDepth.Y
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            ' BraClosure 2 draws the CF as a mirror line plus a strip 1 wide to its right, closed
            ' at top and bottom; other values draw a plain CF edge.
            Select Case udtStyle.BraClosure
                Case 2
                    DrawCF(CfNeckPt, CfHem)
                    dpP0.X = CfNeckPt.X + 1
                    dpP0.Y = CfNeckPt.Y
                    AddLineBP(CfNeckPt, dpP0)
                    dpP0.X = CfNeckPt.X + 1
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = CfHem.X + 1
                    dpP1.Y = CfHem.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = CfHem.X + 1
                    dpP1.Y = CfHem.Y
                    AddLineBP(CfHem, dpP1)
                Case Else
                    AddLineBP(CfNeckPt, CfHem)
            End Select

            ' Front piece: top edge, then the seam from the top down through the waist point to
            ' FLDartPoint.
            AddLineBP(CfNeckPt, FUDartPoint)

            AddLineBP(FUDartPoint, DartRight)
            AddLineBP(DartRight, FLDartPoint)
            ' Below FLDartPoint the seam drops vertically to 3 below the hem level. The hem line
            ' from CfHem slopes down to that point.
            dpP1.X = FLDartPoint.X
            dpP1.Y = FrontFinLength - 3
            AddLineBP(FLDartPoint, dpP1)

            ' dpP1 is set again to the same point before it is used as the hem end.
            dpP1.X = FLDartPoint.X
            dpP1.Y = FrontFinLength - 3
            AddLineBP(CfHem, dpP1)

            'ADD SIDE FRONT CENTER
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFRONT)
            ' Centre panel: its right edge repeats the front's seam through DartLeft, so the two
            ' pieces separate at this seam.
            AddLineBP(DartLeft, FUDartPoint)
            dpP0.X = DartLeft.X - 0.5
            dpP0.Y = FArmDepth.Y
            dpP1.X = DartLeft.X - 0.5
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = RefPt.Y
            dpP1.X = RefPt.X - 15
            dpP1.Y = RefPt.Y

            AddLineBP(FUDartPoint, SideDartTop)
            AddLineBP(SideDartTop, SideDartRight)
            AddLineBP(DartLeft, FLDartPoint)
            dpP1.X = FLDartPoint.X
            dpP1.Y = FrontFinLength - 3
            AddLineBP(FLDartPoint, dpP1)
            dpP0.X = SideDartTop.X
            dpP1.Y = FrontFinLength - 3
            ' The second seam's right leg ends at SideDartBottom and continues 1.5 lower; the
            ' panel's hem slopes from 3 below the first seam up to that point.
            AddLineBP(SideDartRight, SideDartBottom)
            dpP1.X = SideDartBottom.X
            dpP1.Y = SideDartBottom.Y - 1.5
            AddLineBP(SideDartBottom, dpP1)
            dpP0.X = FLDartPoint.X
            dpP0.Y = FrontFinLength - 3
            ' The panel's hem sits 3 below at one side and 1.5 below at the other, so it meets the
            ' front's hem and the side front's hem at the same points.
            dpP1.X = SideDartBottom.X
            dpP1.Y = SideDartBottom.Y - 1.5
            AddLineBP(dpP0, dpP1)

            'ADD SIDE
            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFRONT)
            ' Side front: top edge from the armhole to the seam, then the seam's left leg down to
            ' hem level and 1.5 below it.
            AddLineBP(FArmDepth, SideDartTop)
            AddLineBP(SideDartTop, SideDartLeft)
            AddLineBP(SideDartLeft, SideDartBottom)
            dpP1.X = SideDartBottom.X
            dpP1.Y = SideDartBottom.Y - 1.5
            AddLineBP(SideDartBottom, dpP1)

            ' The side seam is stored here, before WaistCincherBack is called, which reads it.
            AddLineBP(FArmDepth, FSideWaist)
            ' The side seam length is measured only from the armhole point to the side waist; the
            ' hip curve below it is not included.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = SideHemPt.X
            dpP0.Y = SideHemPt.Y + 0.25
            ' The hip curve goes from the side waist to the hem point at -FHip, bowed by a point
            ' 0.25 above the hem.
            AddArcBP(FSideWaist, dpP0, SideHemPt)
            dpP1.X = SideDartBottom.X
            dpP1.Y = SideDartBottom.Y - 1.5
            AddLineBP(SideHemPt, dpP1)

            dpP0.X = SideDartLeft.X - 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = SideDartLeft.X - 1
            dpP1.Y = FrontFinLength + 3

            DrawGrainline(dpP0, dpP1)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = SideDartRight.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            DrawText(dpP0, 102)
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Side Front"
            DrawText(dpP0, 103)

            If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(102, colUSFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(103, colUSSFront, True)

            ' The centre panel moves by -4 and the side front by -9. The front layer 100 stays at
            ' the CF.
            dpP0.X = -4
            dpP0.Y = 0#
            SeparatePieces(102, dpP0)
            dpP0.X = dpP0.X - 5
            SeparatePieces(103, dpP0)
            ' Drawn last because it reads gdFSideseamLength, which this routine stored above.
            WaistCincherBack()

        Catch ex As Exception
            ' This reports "WaistCincher" as the method name, also for failures inside
            ' WaistCincherBack. Entities added before the failure are not removed here.
            Dim currentMethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back of the waist cincher in three pieces: back (104), back centre panel (105) and side back
    ''' (106). Two vertical seams divide them, one under BUDartPoint and one 3 toward the side. This
    ''' mirrors WaistCincher's front, with the side seam sized from the front's stored length.
    ''' </summary>
    Friend Sub WaistCincherBack()
        Dim SideBackWidth As Double = 0.0#

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBACK)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' The lower seam point sits half the hip depth below the waist, as on the front.
        BLDartPoint.Y = -udtSetting.HipDepth / 2

        BackFinLength = -udtSetting.FinLength

        udtStyle.NumBTorsoDarts = 1


        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' The side waist sits 1.5 in from the back hip width; the hip point below sits at the full
        ' width.
        BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))
        BSideWaist.Y = 0

        Dim SideLeftDart As Point2d
        Dim SideRightDart As Point2d
        Dim SideHipPt As Point2d
        SideHipPt.X = -(gdBodyWidth - BHip)
        SideHipPt.Y = BackFinLength

        ' Halved back dart width; each seam is centred on its line with half of this on either
        ' side.
        SideBackWidth = GetBackDartWidth(BWaist, BHip)
        SideBackWidth = SideBackWidth / 2

        ' The front-named fields FWaistLeftDt and FWaistRightDt are reused here as the back seam's
        ' waist points. Any later code reading them gets these back values.
        FWaistLeftDt.X = BUDartPoint.X - SideBackWidth / 2
        FWaistLeftDt.Y = 0
        FWaistRightDt.X = BUDartPoint.X + SideBackWidth / 2
        FWaistRightDt.Y = 0
        ' The second seam is centred 3 toward the side of BUDartPoint.
        SideLeftDart.X = BUDartPoint.X + 3 - SideBackWidth / 2
        SideLeftDart.Y = 0
        SideRightDart.X = BUDartPoint.X + 3 + SideBackWidth / 2
        SideRightDart.Y = 0

        ' The back side seam is given the front's stored length, starting from BSideWaist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' Top points share the moved BArmDepth height, so the back's top edge is level.
        BUDartPoint.Y = BArmDepth.Y
        Dim SideUpperDart As Point2d
        SideUpperDart.X = BUDartPoint.X + 3
        SideUpperDart.Y = BUDartPoint.Y
        Dim SideLowerDart As Point2d
        SideLowerDart.X = SideUpperDart.X
        SideLowerDart.Y = BackFinLength

        ' gdpBShldPt is read right after CalcBackShoulderDarts, which this code calls first.
        CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + _
        udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' BraClosure 1 marks the CB and adds a 1-wide strip to its left, closed at both ends;
        ' other values draw a plain CB edge.
        Select Case udtStyle.BraClosure
            Case 1 'all open
                DrawMarkings(CbNeckPt, CbHem)
                dpP0.X = CbNeckPt.X - 1
                dpP0.Y = CbNeckPt.Y
                AddLineBP(CbNeckPt, dpP0)
                dpP0.X = CbNeckPt.X - 1
                dpP0.Y = CbNeckPt.Y
                dpP1.X = CbHem.X - 1
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = CbHem.X - 1
                dpP1.Y = CbHem.Y
                AddLineBP(CbHem, dpP1)
            Case Else
                AddLineBP(CbNeckPt, CbHem)
        End Select

        ' The top edge runs from the CB to the first seam at BArmDepth's height.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        dpP1.X = BUDartPoint.X
        dpP1.Y = BArmDepth.Y
        AddLineBP(dpP0, dpP1)

        ' The back piece's seam goes from the top through the left waist point to BLDartPoint,
        ' then 3 below it.
        AddLineBP(BUDartPoint, FWaistLeftDt)
        AddLineBP(FWaistLeftDt, BLDartPoint)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(BLDartPoint, dpP1)

        'bottom shapes
        dpP0.X = -gdBodyWidth
        ' The hem slopes from the CB at BackFinLength to the point 3 below BLDartPoint.
        dpP0.Y = BackFinLength
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBACK)
        ' Back centre panel: the same first seam through the right waist point, and the top edge
        ' to the second seam.
        AddLineBP(BUDartPoint, SideUpperDart)
        AddLineBP(BUDartPoint, FWaistRightDt)
        AddLineBP(FWaistRightDt, BLDartPoint)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(BLDartPoint, dpP1)

        'add grainline
        dpP0.X = FWaistRightDt.X + 1
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = FWaistRightDt.X + 1
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' The panel's right edge is the second seam's left leg, ending 1.5 below the hem level.
        AddLineBP(SideUpperDart, SideLeftDart)
        AddLineBP(SideLeftDart, SideLowerDart)
        dpP1.X = SideLowerDart.X
        dpP1.Y = SideLowerDart.Y - 1.5
        AddLineBP(SideLowerDart, dpP1)

        'BOTTOM SHAPES
        dpP0.X = BLDartPoint.X
        dpP0.Y = BLDartPoint.Y - 3
        dpP1.X = SideLowerDart.X
        dpP1.Y = SideLowerDart.Y - 1.5
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBACK)
        ' Side back: top edge from the side armhole point, and the second seam's right leg.
        AddLineBP(BArmDepth, SideUpperDart)
        AddLineBP(SideUpperDart, SideRightDart)
        AddLineBP(SideRightDart, SideLowerDart)
        dpP1.X = SideLowerDart.X
        dpP1.Y = SideLowerDart.Y - 1.5
        AddLineBP(SideLowerDart, dpP1)

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = SideHipPt.X
        dpP0.Y = SideHipPt.Y + 0.25
        ' The hip curve runs to the full back hip width at hem level; the hem then joins it to the
        ' seam end 1.5 below.
        AddArcBP(BSideWaist, dpP0, SideHipPt)
        dpP1.X = SideLowerDart.X
        dpP1.Y = SideLowerDart.Y - 1.5
        AddLineBP(SideHipPt, dpP1)

        'add grainline
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3

        DrawGrainline(dpP0, dpP1)

        'ADD NAME
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 1

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BArmDepth.Y - 1

        gsPieceName = "Back Center Panel"
        DrawText(dpP0, 105)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 1

        gsPieceName = "Side Back"
        DrawText(dpP0, 106)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(105, colUSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(106, colUSSBack, True)

        ' Offsets step left from -(FHip + 2) by 5 for each piece. The X value in dpP0 after each
        ' call is stored in the global offsets.
        dpP0.X = -(FHip + 2)
        dpP0.Y = 0
        SeparatePieces(106, dpP0)
        ' Stored for other code that positions pieces relative to the side back.
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        SeparatePieces(105, dpP0)

        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts a late-style front as two pieces: a stomacher (101) on the CF fold, and a front (100)
    ''' with shoulder, armhole and side seam. The front's CF-facing edge runs from the neck point
    ''' down to a notch 3 up the stomacher's side edge.
    ''' </summary>
    Friend Sub SixteenLateCorsetFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFRONT)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)


            Dim SeamGuide As Double


            ' The two Depth steps reduce to Cb/2 - 0.625, so the result does not depend on Cf. Cb
            ' 16 gives 7.375.
            Depth = (udtMeas.Cf / 3) * 2
            ' SeamGuide is only a step in reaching that value.
            SeamGuide = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (SeamGuide - 0.375)
            FrontFinLength = 0
            BackFinLength = 0

            ' The armhole point comes from the line from (-FChest, Depth) toward (-FHip, 0), with
            ' Armdrop as the distance.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' The armhole point is then raised 0.5.
            FArmDepth.Y = FArmDepth.Y + 0.5

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength


            CfNeckPt.X = 0
            ' The CF top is FNeckDepth above FUDartPoint.
            CfNeckPt.Y = FUDartPoint.Y + udtSetting.FNeckDepth
            CfWaistPt.X = 0
            CfWaistPt.Y = -udtSetting.CfWaistDepth

            ' CalcNeckline must run before CalcNeckShoulderPoints, which fills gdpFNeckPt and
            ' gdpFShldPt read just below.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' When a shoulder length is set, the shoulder is raised 0.25.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            ' The shoulder point is then placed with -ShoulderLength along the neck-to-shoulder
            ' line.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            ' The shoulder length is stored after both adjustments.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' UArmMid sits 0.125 right of and 0.75 below the shoulder point.
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop is halfway between the shoulder and the armhole point, plus FChestLevel.
            ' A shoulder at 14 and an armhole at 8 give 11 plus the level.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            ' ArmscyeBottom equals ArmscyeTop, so this front has no side dart opening at the
            ' armhole.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFRONT)

            ' LegLength is the horizontal distance from the neck point to the CF at the CF top's
            ' height. NeckPt.X of -3 gives 3.
            dpP0.X = NeckPt.X
            dpP0.Y = CfNeckPt.Y
            LegLength = LINELENGTH(dpP0, CfNeckPt)

            ' The stomacher's lower side corner sits a third of that width from the CF and 4 below
            ' the waist: (-1, -4) for the example.
            P0.X = -LegLength / 3
            P0.Y = -4

            dpP2.X = NeckPt.X
            dpP2.Y = CfNeckPt.Y
            ' P1 is where the line from the neck point to that corner meets the top line, so the
            ' stomacher's side edge continues the front's neck line.
            FindInt(NeckPt, P0, CfNeckPt, dpP2, P1)

            AddLineBP(CfNeckPt, P1)
            CircleMarking(P1)

            ' The CF mirror line runs from the top to CfWaistPt, CfWaistDepth below the waist.
            DrawCF(CfNeckPt, CfWaistPt)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            If (udtSetting.SeamAll > 0) Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawCF(CfNeckPt, dpP1)
                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP1)
            End If

            ' The fold text sits at the origin, turned by gdRAngle to follow the CF.
            dpP0.X = 0
            dpP0.Y = 0
            DrawPlaceOnFoldText(dpP0, gdRAngle)
            dpP1.X = -(LegLength / 3 - 0.05)
            dpP1.Y = -4.25
            ' The lower stomacher edge curves from the corner to CfWaistPt through a point 0.05
            ' further out and 0.25 lower.
            AddArcBP(P0, dpP1, CfWaistPt)
            AddLineBP(P1, P0)
            dpP0.X = -LegLength / 3
            dpP0.Y = -4
            ' P0 is replaced by the point 3 from the old corner toward P1. The front piece ends
            ' there, so the stomacher reaches 3 below the front's edge.
            Locate(dpP0, P1, 3, P0)
            CircleMarking(P0)

            dpP0.X = -3
            dpP0.Y = CfNeckPt.Y - 2

            gsPieceName = "Stomacher"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFRONT)

            ' The front's CF-facing edge runs from the neck point to the new P0; the circles mark
            ' matching notches on both pieces.
            AddLineBP(NeckPt, P0)
            CircleMarking(P0)
            CircleMarking(P1)

            ' The shoulder and armhole helpers get the points computed above, so those must be
            ' final before this call.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, FShoulderRight, FShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom)

            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FSideWaist.Y + 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideWaist.X + 0.25
            dpP0.Y = FSideWaist.Y
            ' The front's lower edge curves from the side waist to the notch point on the
            ' stomacher's edge.
            AddArcBP(FSideWaist, dpP0, P0)

            ' The side waist X and the side seam length are stored for the back.
            gdpFSideWaist.X = FSideWaist.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFRONT)

            If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFront, True)


            ' Only the stomacher moves, by 5 to the right; the front stays in place.
            dpP0.X = 5
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            ' Entities added before a failure are not removed by this handler.
            Dim currentMethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a plain bodice back with neckline, CB, shoulder line, armhole and side seam. The side
    ''' armhole point is moved so the side seam equals the front's stored length.
    ''' </summary>
    Friend Sub SixteenLateCorsetBack()
        Dim BackNeckPt As Point2d
        Dim NeckOffset As Double = 0.0#

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        ' No bust adjustment is passed for the back.
        CalcNeckShoulderPoints(0)

        BackFinLength = 0

        ' Depth is half the back measurement. The armhole point sits Armdrop below it: Cb 16 and
        ' Armdrop 1 give Y=7.
        Depth = (udtMeas.Cb / 2) * 1

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = BackFinLength

        ' With NeckOffset 0 both CB points sit at -gdBodyWidth.
        CbNeckPt.X = -(gdBodyWidth - NeckOffset)
        CbNeckPt.Y = 3

        CbWaistPt.X = -(gdBodyWidth - NeckOffset)
        CbWaistPt.Y = BackFinLength

        ' The neckline and CB helpers are given the layer and colour as arguments.
        DrawBackNeckline(BackFinLength, 104, colUBACK)

        ' The CB reaches CbExtension below the waist level.
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, udtSetting.SeamAll, 0, 104, colUBack)

        ' Layer 104 and its colour are set again, so the following lines land on 104 whatever the
        ' helpers left active.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Draw shoulder lines and armhole

        BackNeckPt.X = gdpBNeckPt.X
        ' The neck and shoulder points come from the globals filled by CalcNeckShoulderPoints.
        BackNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' gdpBSideWaist.X is stored before the shoulder line is drawn.
        gdpBSideWaist.X = BSideWaist.X
        DrawBackShoulderLine(BackNeckPt, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + _
        udtSetting.BChestLevel

        ' The armhole point is moved along the side seam line to the front's stored length before
        ' the armhole is drawn to it.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawBackArmhole(BackNeckPt, ShoulderPt, BArmDepth)

        ' Side seam and waist line close the piece.
        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(CbWaistPt, BSideWaist)

        dpP0.X = -(gdBodyWidth - 4)
        dpP0.Y = 4
        gsPieceName = "Bodice Back"
        DrawText(dpP0, 104)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)

        ' The offset used is stored in both gdSloperXOffset and gdBackXOffset.
        dpP0.X = -8
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts a six-panel corset, front and back, in one pass: centre front (101), front (100),
    ''' side front (102), side panel (105), side back (104) and centre back (107). Each panel takes
    ''' fixed fractions of the chest, waist and hip widths around a centre line. The hem drops are
    ''' chosen so adjoining edges dip by the same amount.
    ''' </summary>
    Friend Sub PanelCorsetFront()
        Dim FrontCenterWaist As Point2d = New Point2d
        Dim FrontRightWaist As Point2d = New Point2d
        Dim FrontLeftWaist As Point2d = New Point2d
        Dim SideFrontCenterWaist As Point2d = New Point2d
        Dim SideFrontRightWaist As Point2d = New Point2d
        Dim SideFrontLeftWaist As Point2d = New Point2d
        Dim SideBackCenterWaist As Point2d = New Point2d
        Dim SideBackRightWaist As Point2d = New Point2d
        Dim SideBackLeftWaist As Point2d = New Point2d
        Dim CfLeftWaist As Point2d
        Dim CfLeftTop As Point2d
        Dim CfLeftHem As Point2d
        Dim FrontRightTop As Point2d
        Dim FrontLeftTop As Point2d
        Dim FrontRightHem As Point2d
        Dim FrontLeftHem As Point2d
        Dim SideFrontRightTop As Point2d
        Dim SideFrontLeftTop As Point2d
        Dim SideFrontRightHem As Point2d
        Dim SideFrontLeftHem As Point2d
        Dim SidePanelCenterTop As Point2d
        Dim SidePanelCenterHem As Point2d
        Dim SidePanelCenterWaist As Point2d
        Dim SidePanelRightTop As Point2d
        Dim SidePanelLeftTop As Point2d
        Dim SidePanelRightHem As Point2d
        Dim SidePanelLeftHem As Point2d
        Dim CbRightWaist As Point2d
        Dim CbRightTop As Point2d
        Dim CbRightHem As Point2d
        Dim SideBackRightTop As Point2d
        Dim SideBackLeftTop As Point2d
        Dim SideBackRightHem As Point2d
        Dim SideBackLeftHem As Point2d


        ' All measurement and dart-point getters run before any point is placed.
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' The side panel is centred halfway across the body width: X=-10 for a body width of 20.
        ' This splits the front panels from the back panels.
        SidePanelCenterTop.X = -(gdBodyWidth / 2)
        SidePanelCenterTop.Y = udtSetting.CfLength - 1

        SidePanelCenterHem.X = SidePanelCenterTop.X
        SidePanelCenterHem.Y = -udtSetting.FinLength

        SidePanelCenterWaist.X = SidePanelCenterTop.X
        SidePanelCenterWaist.Y = 0

        CfNeckPt.X = 0
        CfNeckPt.Y = udtSetting.CfLength

        ' The CB top is 1 above the CF top.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength + 1

        CfHem.X = 0
        ' Both centre hems sit FinLength below the waist plus their own waist depth.
        CfHem.Y = -(udtSetting.FinLength + udtSetting.CfWaistDepth)

        CbHem.X = -gdBodyWidth
        CbHem.Y = -(udtSetting.FinLength + udtSetting.CbWaistDepth)

        'CENTER FRONT PIECE
        CfLeftWaist.X = -(FWaist * 0.14)
        ' The front waist shares add up to the whole front waist: 0.14 here, 0.14 and 0.12 on the
        ' front, 0.11 and 0.14 on the side front, and 0.35 on the side panel. The chest shares add
        ' up the same way: 0.14, 0.14, 0.17, 0.11, 0.19 and 0.25.
        CfLeftWaist.Y = 0
        CfLeftTop.X = -(FChest * 0.14)
        CfLeftTop.Y = udtSetting.CfLength + 0.5
        CfLeftHem.X = -(FHip * 0.14)
        CfLeftHem.Y = -udtSetting.FinLength

        'FRONT PIECE
        dpP0.X = 0
        ' dpP0 is the origin here, used as the CF end of the waist.
        dpP0.Y = 0
        ' The front panel's centre is a sixth of the body width from the CF toward the side panel
        ' centre: about -3.33 for a body width of 20.
        Locate(dpP0, SidePanelCenterWaist, gdBodyWidth / 2 / 3, FrontCenterWaist)
        FrontRightTop.X = FrontCenterWaist.X + FChest * 0.14
        FrontRightTop.Y = udtSetting.CfLength + 0.5
        FrontLeftTop.X = FrontCenterWaist.X - FChest * 0.17
        FrontLeftTop.Y = udtSetting.CfLength
        Locate(FrontCenterWaist, dpP0, FWaist * 0.14, FrontRightWaist)

        ' The front panel's edges on the waist lie 0.14 FWaist toward the CF and 0.12 FWaist
        ' toward the side.
        Locate(FrontCenterWaist, SidePanelCenterWaist, FWaist * 0.12, FrontLeftWaist)
        FrontRightHem.X = FrontCenterWaist.X + FHip * 0.14
        FrontRightHem.Y = -udtSetting.FinLength
        FrontLeftHem.X = FrontCenterWaist.X - FHip * 0.12
        FrontLeftHem.Y = -udtSetting.FinLength

        'SIDE FRONT PIECE
        Locate(SidePanelCenterWaist, dpP0, gdBodyWidth / 2 / 3, SideFrontCenterWaist)
        ' The side front's centre is a sixth of the body width in from the side panel centre:
        ' about -6.67 for a body width of 20.
        SideFrontRightTop.X = SideFrontCenterWaist.X + FChest * 0.11
        SideFrontRightTop.Y = udtSetting.CfLength
        SideFrontLeftTop.X = SideFrontCenterWaist.X - FChest * 0.19
        SideFrontLeftTop.Y = udtSetting.CfLength
        ' The side front's waist edges take 0.11 FWaist toward the CF and 0.14 toward the side.
        Locate(SideFrontCenterWaist, dpP0, FWaist * 0.11, SideFrontRightWaist)
        Locate(SideFrontCenterWaist, SidePanelCenterWaist, FWaist * 0.14, SideFrontLeftWaist)
        SideFrontRightHem.X = SideFrontCenterWaist.X + FHip * 0.11
        SideFrontRightHem.Y = -udtSetting.FinLength
        SideFrontLeftHem.X = SideFrontCenterWaist.X - FHip * 0.14
        SideFrontLeftHem.Y = -udtSetting.FinLength


        'SIDE PIECES
        FSideWaist.X = SidePanelCenterWaist.X + FWaist * 0.35
        ' The side panel takes 0.35 of the front waist on its front side and 0.25 of the back
        ' waist on its back side.
        FSideWaist.Y = 0

        ' The back waist shares add up to the whole back waist: 0.25 here, 0.125 twice on the side
        ' back, and 0.5 on the centre back.
        BSideWaist.X = SidePanelCenterWaist.X - BWaist * 0.25
        BSideWaist.Y = 0

        SidePanelRightTop.X = SidePanelCenterTop.X + FChest * 0.25
        SidePanelRightTop.Y = udtSetting.CfLength

        SidePanelLeftTop.X = SidePanelCenterTop.X - BChest * 0.25
        SidePanelLeftTop.Y = udtSetting.CfLength

        ' The side panel hem edges take 0.35 FHip toward the front and 0.3 BHip toward the back.
        SidePanelRightHem.X = SidePanelCenterTop.X + FHip * 0.35
        SidePanelRightHem.Y = -udtSetting.FinLength

        SidePanelLeftHem.X = SidePanelCenterTop.X - BHip * 0.3
        SidePanelLeftHem.Y = -udtSetting.FinLength

        'BACK PIECES
        CbRightWaist.X = -(gdBodyWidth - BWaist * 0.5)
        ' The centre back panel takes half of each back width, measured from the CB.
        CbRightWaist.Y = 0

        CbRightTop.X = -(gdBodyWidth - BChest * 0.5)
        CbRightTop.Y = udtSetting.CfLength

        CbRightHem.X = -(gdBodyWidth - BHip * 0.4)
        CbRightHem.Y = -udtSetting.FinLength

        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        ' The side back is centred halfway between the CB waist and the side panel centre: -15 for
        ' a body width of 20.
        LocateMid(dpP0, SidePanelCenterWaist, SideBackCenterWaist)

        ' The side back's waist edges lie 0.125 BWaist either side of its centre.
        Locate(SideBackCenterWaist, dpP0, BWaist * 0.125, SideBackLeftWaist)
        Locate(SideBackCenterWaist, SidePanelCenterWaist, BWaist * 0.125, SideBackRightWaist)
        SideBackLeftTop.X = SideBackCenterWaist.X - BChest * 0.125
        SideBackLeftTop.Y = udtSetting.CfLength
        SideBackRightTop.X = SideBackCenterWaist.X + BChest * 0.125
        SideBackRightTop.Y = udtSetting.CfLength
        SideBackLeftHem.X = SideBackCenterWaist.X - BHip * 0.125
        SideBackLeftHem.Y = -udtSetting.FinLength
        SideBackRightHem.X = SideBackCenterWaist.X + BHip * 0.125
        SideBackRightHem.Y = -udtSetting.FinLength

        'ADD CENTER FRONT PIECE 101
        gActiveCAD.SetLayer(-1, 101)
        ' The waist marking of each panel spans its two waist edge points.
        gActiveCAD.SetColor(-1, colUCFRONT)

        ' ADD THE WAIST MARKING
        dpP0.X = 0
        dpP0.Y = 0
        DrawMarkings(dpP0, CfLeftWaist)

        ' DRAW THE CF LINE
        Select Case udtStyle.BraClosure
            ' BraClosure 2 draws the CF as a mirror line plus a 1-wide strip to its right; other
            ' values draw a plain CF edge.
            Case 2
                DrawCF(CfNeckPt, CfHem)
                dpP0.X = CfNeckPt.X + 1
                dpP0.Y = CfNeckPt.Y
                AddLineBP(CfNeckPt, dpP0)
                dpP0.X = CfNeckPt.X + 1
                dpP0.Y = CfNeckPt.Y
                dpP1.X = CfHem.X + 1
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = CfHem.X + 1
                dpP1.Y = CfHem.Y
                AddLineBP(CfHem, dpP1)
            Case Else
                AddLineBP(CfNeckPt, CfHem)
        End Select

        ' The top edge curves from the CF top through a 0.25 offset to the panel's top corner, 0.5
        ' above CfLength.
        dpP0.X = -0.25
        dpP0.Y = CfNeckPt.Y

        AddArcBP(CfNeckPt, dpP0, CfLeftTop)

        ' The CF panel's side hem drops 0.75 of CfWaistDepth; the front panel's matching hem drops
        ' the same, so the shared seam ends level.
        CfLeftHem.Y = CfLeftHem.Y - udtSetting.CfWaistDepth * 0.75

        AddLineBP(CfHem, CfLeftHem)
        ' The side edge is one arc through the waist point from top to hem.
        AddArcBP(CfLeftTop, CfLeftWaist, CfLeftHem)

        'ADD NAME
        dpP0.X = -1
        dpP0.Y = -1

        gsPieceName = "Center Front"
        DrawText(dpP0, 101)

        'ADD FRONT PIECE 100
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFRONT)

        ' Markings across the front panel's waist.
        DrawMarkings(FrontRightWaist, FrontLeftWaist)

        ' The front's side top is raised 1, so its top edge slopes up toward the side.
        FrontLeftTop.Y = FrontLeftTop.Y + 1

        dpP0.X = FrontLeftTop.X + 0.25
        dpP0.Y = FrontLeftTop.Y
        AddArcBP(FrontRightTop, dpP0, FrontLeftTop)

        ' The front hem drops 0.75 on its CF side and 0.5 on its side, matching the side front's
        ' 0.5 drop on their shared seam.
        FrontRightHem.Y = FrontRightHem.Y - udtSetting.CfWaistDepth * 0.75
        FrontLeftHem.Y = FrontLeftHem.Y - udtSetting.CfWaistDepth * 0.5

        AddLineBP(FrontRightHem, FrontLeftHem)
        ' The CF-side edge is one arc through the waist point; the other side is two arcs joined
        ' at the waist.
        AddArcBP(FrontRightTop, FrontRightWaist, FrontRightHem)

        ' Each side-edge arc is bowed by a point 0.25 below its start.
        dpP0.X = FrontLeftTop.X
        dpP0.Y = FrontLeftTop.Y - 0.25
        AddArcBP(FrontLeftTop, dpP0, FrontLeftWaist)
        dpP0.X = FrontLeftWaist.X
        dpP0.Y = FrontLeftWaist.Y - 0.25
        AddArcBP(FrontLeftWaist, dpP0, FrontLeftHem)

        'ADD THE GRAINLINE
        dpP0.X = FrontCenterWaist.X
        ' Vertical grainline through the panel's waist centre, 1 inside the top and hem.
        dpP0.Y = FrontLeftTop.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FrontLeftHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        'ADD NAME
        dpP0.X = FrontLeftWaist.X + 0.5
        dpP0.Y = -1

        gsPieceName = "Front"
        DrawStyleText(dpP0, 100)

        'ADD SIDE FRONT PIECE 102
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFRONT)

        DrawMarkings(SideFrontRightWaist, SideFrontLeftWaist)

        ' The side front's top corners are raised by 1 and 0.5, so its top edge meets the
        ' neighbouring panels.
        SideFrontRightTop.Y = SideFrontRightTop.Y + 1

        SideFrontLeftTop.Y = SideFrontLeftTop.Y + 0.5

        dpP0.X = SideFrontRightTop.X - 0.25
        dpP0.Y = SideFrontRightTop.Y
        AddArcBP(SideFrontRightTop, dpP0, SideFrontLeftTop)
        ' The hem drops step down 0.5 then 0.25 toward the side, continuing the grading from the
        ' CF.
        SideFrontRightHem.Y = SideFrontRightHem.Y - udtSetting.CfWaistDepth * 0.5
        SideFrontLeftHem.Y = SideFrontLeftHem.Y - udtSetting.CfWaistDepth * 0.25
        AddLineBP(SideFrontRightHem, SideFrontLeftHem)
        dpP0.X = SideFrontRightTop.X
        dpP0.Y = SideFrontRightTop.Y - 0.25
        AddArcBP(SideFrontRightTop, dpP0, SideFrontRightWaist)
        dpP0.X = SideFrontRightWaist.X
        dpP0.Y = SideFrontRightWaist.Y - 0.25
        AddArcBP(SideFrontRightWaist, dpP0, SideFrontRightHem)
        dpP0.X = SideFrontLeftTop.X
        dpP0.Y = SideFrontLeftTop.Y - 0.25
        AddArcBP(SideFrontLeftTop, dpP0, SideFrontLeftWaist)
        dpP0.X = SideFrontLeftWaist.X
        dpP0.Y = SideFrontLeftWaist.Y - 0.25
        AddArcBP(SideFrontLeftWaist, dpP0, SideFrontLeftHem)

        'ADD THE GRAINLINE
        dpP0.X = SideFrontCenterWaist.X
        dpP0.Y = SideFrontLeftTop.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = SideFrontLeftHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        'ADD NAME
        dpP0.X = SideFrontLeftWaist.X + 0.25
        dpP0.Y = -1

        gsPieceName = "Side Front"
        DrawText(dpP0, 102)

        'ADD SIDE PANEL PIECE 105
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The side panel top is raised 0.5 at the front and lowered 0.5 at the back. The centre
        ' top takes the back height and serves as the arc's middle point.
        SidePanelRightTop.Y = SidePanelRightTop.Y + 0.5
        SidePanelLeftTop.Y = SidePanelLeftTop.Y - 0.5
        ' The centre top is set to the back top's height.
        SidePanelCenterTop.Y = SidePanelLeftTop.Y
        ' Waist markings run from the panel centre to each side edge.
        DrawMarkings(SidePanelCenterWaist, BSideWaist)

        DrawMarkings(FSideWaist, SidePanelCenterWaist)

        ' The top edge is one arc through three points across the side panel.
        AddArcBP(SidePanelRightTop, SidePanelCenterTop, SidePanelLeftTop)

        dpP0.X = SidePanelCenterHem.X
        dpP0.Y = SidePanelRightHem.Y
        ' The front edge drops 0.25 of CfWaistDepth at the hem, and the back edge drops 0.67 of
        ' CbWaistDepth, matching the side back's right hem.
        SidePanelRightHem.Y = SidePanelRightHem.Y - udtSetting.CfWaistDepth * 0.25
        SidePanelLeftHem.Y = SidePanelLeftHem.Y - udtSetting.CbWaistDepth * 0.67
        dpP0.X = SidePanelRightHem.X - 0.25
        dpP0.Y = SidePanelRightHem.Y
        AddArcBP(SidePanelRightHem, dpP0, SidePanelLeftHem)
        ' Each side panel edge is one arc from top through the waist point to hem.
        AddArcBP(SidePanelRightTop, FSideWaist, SidePanelRightHem)
        AddArcBP(SidePanelLeftTop, BSideWaist, SidePanelLeftHem)

        'ADD THE GRAINLINE
        dpP0.X = SidePanelCenterTop.X
        dpP0.Y = SidePanelCenterTop.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = SidePanelCenterHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        'ADD NAME
        dpP0.X = SidePanelCenterTop.X
        dpP0.Y = -1

        gsPieceName = "Side Panel"
        DrawText(dpP0, 105)

        'ADD SIDE BACK PIECE 104
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        DrawMarkings(SideBackLeftWaist, SideBackRightWaist)

        ' The side back's right top is lowered 0.5 to meet the side panel's lowered back top.
        SideBackRightTop.Y = SideBackRightTop.Y - 0.5

        AddLineBP(SideBackLeftTop, SideBackRightTop)

        ' The hem drops 0.67 and 0.33 of CbWaistDepth, matching the side panel and the centre back
        ' on their shared seams.
        SideBackRightHem.Y = SideBackRightHem.Y - udtSetting.CbWaistDepth * 0.67
        SideBackLeftHem.Y = SideBackLeftHem.Y - udtSetting.CbWaistDepth * 0.33

        AddLineBP(SideBackLeftHem, SideBackRightHem)

        ' Each side edge is one arc through its waist point.
        AddArcBP(SideBackRightTop, SideBackRightWaist, SideBackRightHem)

        AddArcBP(SideBackLeftTop, SideBackLeftWaist, SideBackLeftHem)

        'ADD THE GRAINLINE
        dpP0.X = SideBackCenterWaist.X
        dpP0.Y = SideBackLeftTop.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = SideBackLeftHem.Y + 1

        DrawGrainline(dpP0, dpP1)

        'ADD NAME
        dpP0.X = SideBackLeftWaist.X + 0.25
        dpP0.Y = -1

        gsPieceName = "Side Back"
        DrawText(dpP0, 104)

        'ADD CENTER BACK PIECE 107
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBACK)

        Select Case udtStyle.BraClosure
            Case 1 'all open
                ' BraClosure 1 marks the CB and adds a 1-wide strip to its left, closed at both
                ' ends; other values draw a plain CB edge.
                DrawMarkings(CbNeckPt, CbHem)
                dpP0.X = CbNeckPt.X - 1
                dpP0.Y = CbNeckPt.Y
                AddLineBP(CbNeckPt, dpP0)
                dpP0.X = CbNeckPt.X - 1
                dpP0.Y = CbNeckPt.Y
                dpP1.X = CbHem.X - 1
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = CbHem.X - 1
                dpP1.Y = CbHem.Y
                AddLineBP(CbHem, dpP1)
            Case Else
                AddLineBP(CbNeckPt, CbHem)
        End Select

        ' Waist marking from the CB to the panel's side edge.
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        DrawMarkings(dpP0, CbRightWaist)

        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, CbRightTop)

        ' The centre back's side hem drops 0.33 of CbWaistDepth, matching the side back's left
        ' hem.
        CbRightHem.Y = CbRightHem.Y - udtSetting.CbWaistDepth * 0.33

        AddLineBP(CbHem, CbRightHem)
        AddArcBP(CbRightTop, CbRightWaist, CbRightHem)


        'ADD NAME
        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = -1

        gsPieceName = "Back"
        DrawText(dpP0, 107)

        ' Seams go on all six layers before separation.
        If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(102, colUSFront, True)

        If (udtSetting.SeamAll > 0) Then AddSeams(105, colUSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(107, colUCBack, True)

        ' The panels move left by growing amounts: -3, -5, -9, -11 and -15, from front to back.
        ' The centre front stays on the CF.
        dpP0.X = -3
        dpP0.Y = 0
        SeparatePieces(100, dpP0)

        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(102, dpP0)

        dpP0.X = -9
        dpP0.Y = 0
        SeparatePieces(105, dpP0)

        dpP0.X = -11
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = -15
        dpP0.Y = 0
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Lays out the straight-line outline of a panel corset: CF and CB edges, side seams from
    ''' armhole to hip, top lines to shoulder-strap points, and a seam from the waist to the hem 2
    ''' from the CF. Only straight segments and one point entity are drawn.
    ''' </summary>
    Friend Sub PanelCorsetFrontHunnisett()

        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' Depth is set to two thirds of Cf in the shared field.
        Depth = (udtMeas.Cf / 3) * 2

        CfNeckPt.X = 0
        ' The CF top and the armhole point are both 0.5 below FUDartPoint; the CB top is 2 higher.
        CfNeckPt.Y = FUDartPoint.Y - 0.5

        CfHem.X = 0
        CfHem.Y = -(udtSetting.FinLength + udtSetting.CfWaistDepth)

        FArmDepth.X = -FChest
        FArmDepth.Y = FUDartPoint.Y - 0.5

        FSideWaist.X = -FWaist
        FSideWaist.Y = 0

        ' The CB top is 2 above the front armhole level.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = FArmDepth.Y + 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = FArmDepth.Y

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        CbHem.X = -gdBodyWidth
        CbHem.Y = -(udtSetting.FinLength + udtSetting.CbWaistDepth)

        ' The strap points sit 2 above FUDartPoint on the front and at the CB top's height over
        ' BUDartPoint on the back.
        FShoulderPt.X = FUDartPoint.X
        FShoulderPt.Y = FUDartPoint.Y + 2

        BShoulderPt.X = BUDartPoint.X
        BShoulderPt.Y = CbNeckPt.Y

        FSideHem.X = -FHip
        FSideHem.Y = -udtSetting.FinLength

        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = -udtSetting.FinLength

        FWaistRightDt.X = -2
        FWaistRightDt.Y = CfHem.Y
        FWaistLeftDt.X = -2
        FWaistLeftDt.Y = CfHem.Y

        ' FCenterWaist is directly above the seam's hem point.
        FCenterWaist.X = FWaistRightDt.X
        FCenterWaist.Y = 0

        '-----------------------------
        '   FRONT CENTER
        gActiveCAD.SetLayer(-1, 101)
        ' Centre front on layer 101.
        gActiveCAD.SetColor(-1, colUCFRONT)

        ' FUDartPoint is added as a point entity on the centre front layer.
        AddPointBP(FUDartPoint)
        AddLineBP(CfNeckPt, CfHem)
        AddLineBP(CfNeckPt, FShoulderPt)
        AddLineBP(FWaistRightDt, FCenterWaist)
        AddLineBP(CfHem, FWaistRightDt)

        '-----------------------------
        '   FRONT
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFRONT)

        ' Front: strap point to armhole, side seam down to the waist and on to the hip hem, and
        ' the hem back to the seam.
        AddLineBP(FShoulderPt, FArmDepth)
        AddLineBP(FArmDepth, FSideWaist)
        AddLineBP(FSideWaist, FSideHem)
        AddLineBP(FWaistLeftDt, FSideHem)

        '-----------------------------
        '   SIDE AND BACK
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' Back side seam on layer 105, from armhole through waist to hip hem.
        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(BSideWaist, BSideHem)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        '-----------------------------

        gActiveCAD.SetLayer(-1, 107)
        ' CB edge and top line on layer 107.
        gActiveCAD.SetColor(-1, colUCBack)

        ' The CB runs from 2 above the front armhole level to below the hem by CbWaistDepth.
        AddLineBP(CbNeckPt, CbHem)
        AddLineBP(CbNeckPt, BShoulderPt)

        '-------------------------------------------------------------

        dpP0.X = -2
        ' Layers move left in steps of 2, from -2 to -8.
        dpP0.Y = 0
        SeparatePieces(100, dpP0)

        dpP0.X = -4
        dpP0.Y = 0
        SeparatePieces(105, dpP0)

        dpP0.X = -6
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = -8
        dpP0.Y = 0
        SeparatePieces(107, dpP0)



    End Sub

    ''' <summary>
    ''' Drafts a three-piece front: front (101), side front (100) and busk pocket (102). The front's
    ''' seam runs from FUDartPoint to a waist point 2 from CF and on below the waist. The side
    ''' front's matching seam is cut to the same total length.
    ''' </summary>
    Friend Sub EighteenCorsetFront()

        Call BustCupAdjustment(BustAdj)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)

        CfNeckPt.X = 0
        CfNeckPt.Y = udtSetting.CfLength
        CfHem.X = 0
        CfHem.Y = -udtSetting.CfWaistDepth
        FArmDepth.X = -FChest
        FArmDepth.Y = CfNeckPt.Y - 2
        FSideWaist.X = -FWaist
        FSideWaist.Y = 0

        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth) 'depth of armscye

        FUDartPoint.X = -(FChest * 0.5)
        FUDartPoint.Y = CfNeckPt.Y + 0.75

        ' The side waist lies a quarter of (FWaist - 2) beyond FUDartPoint. FChest 9 puts
        ' FUDartPoint.X at -4.5, and FWaist 7 then gives -4.5 - 1.25 = -5.75. The back adds the
        ' other three quarters.
        FSideWaist.X = FUDartPoint.X - ((FWaist - 2) * 0.25)
        FWaistLeftDt.X = FUDartPoint.X
        FWaistLeftDt.Y = 0
        ' The front keeps a fixed 2 of waist from the CF.
        FWaistRightDt.X = -2
        FWaistRightDt.Y = 0

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFRONT)
        ' CF mirror line with optional SeamAll extensions, as in the other fronts.
        Call DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If (udtSetting.SeamAll > 0) Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
            Call DrawCF(CfNeckPt, dpP1)
            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawCF(CfHem, dpP1)
        End If

        dpP0.X = CfNeckPt.X - 0.25
        dpP0.Y = CfNeckPt.Y
        ' Top edge from the CF top to FUDartPoint.
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)
        AddLineBP(FWaistRightDt, FUDartPoint)
        ' P0 continues the seam beyond the waist point, using -0.75 CfWaistDepth as distance
        ' toward FUDartPoint, and is then moved 0.5 further out.
        Locate(FWaistRightDt, FUDartPoint, -(udtSetting.CfWaistDepth * 0.75), P0)
        P0.X = P0.X - 0.5
        AddLineBP(FWaistRightDt, P0)
        CircleMarking(P0)

        ' LegLength is the front seam's full length above and below the waist. It is used further
        ' down to cut the side front's seam to match.
        LegLength = LINELENGTH(FUDartPoint, FWaistRightDt) + LINELENGTH(FWaistRightDt, P0)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        ' The lower edge curves from CfHem to the seam's lower end.
        AddArcBP(CfHem, dpP0, P0)

        dpP0.X = -3
        dpP0.Y = FArmDepth.Y - 1

        gsPieceName = "Front"
        DrawText(dpP0, 101)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFRONT)

        ' P0 is the midpoint of FUDartPoint and the armhole point, raised to FUDartPoint's height.
        ' P1 is the midpoint of that and the armhole point. The armhole is two arcs meeting at P1.
        LocateMid(FUDartPoint, FArmDepth, P0)
        P0.Y = FUDartPoint.Y
        LocateMid(P0, FArmDepth, P1)
        ' P2 is found with a negative distance on the curve from P1 through P0 and is the middle
        ' point of the lower arc.
        LocatePtArc(P1, P0, FUDartPoint, -0.25, P2)
        AddArcBP(FUDartPoint, P0, P1)
        AddArcBP(FArmDepth, P2, P1)

        ' The side seam ends with a filled circle at the side waist.
        AddLineBP(FArmDepth, FSideWaist)
        FilledCircleMarking(FSideWaist)

        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        ' The side front's seam gets the same length as the front's seam, measured from
        ' FUDartPoint along the line to FWaistLeftDt.
        Locate(FUDartPoint, FWaistLeftDt, LegLength, P0)
        AddLineBP(P0, FUDartPoint)
        CircleMarking(P0)
        dpP0.X = P0.X - 0.25
        dpP0.Y = P0.Y
        ' The lower edge runs from the side waist to a point 1 beyond it and 0.5 above the seam's
        ' end, then curves to that end.
        dpP1.X = FSideWaist.X - 1
        dpP1.Y = P0.Y + 0.5

        AddLineBP(FSideWaist, dpP1)
        AddArcBP(P0, dpP0, dpP1)

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = FSideWaist.Y + 2

        DrawGrainline(dpP0, dpP1)

        dpP0.X = FArmDepth.X + 1.5
        dpP0.Y = FArmDepth.Y - 1

        gsPieceName = "Side Front"
        DrawText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFRONT)

        ' The busk pocket is a narrow strip along the CF, drawn with its own mirror line.
        Call DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If (udtSetting.SeamAll > 0) Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
            Call DrawCF(CfNeckPt, dpP1)
            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawCF(CfHem, dpP1)
        End If

        ' Its top goes from the CF halfway to FUDartPoint.X, then down to the same lower seam
        ' point the front used.
        dpP0.X = FUDartPoint.X / 2
        dpP0.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP0)
        ' P0 is recomputed the same way as for the front, since the armhole construction overwrote
        ' it.
        Locate(FWaistRightDt, FUDartPoint, -(udtSetting.CfWaistDepth * 0.75), P0)
        P0.X = P0.X - 0.5
        AddLineBP(P0, dpP0)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, P0)

        dpP0.X = -2
        dpP0.Y = FArmDepth.Y - 1

        gsPieceName = "Busk Pocket"
        Call DrawText(dpP0, 102)

        If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFRONT, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(102, colUSFRONT, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFRONT, True)

        dpP0.X = -4
        dpP0.Y = 0#

        Call SeparatePieces(100, dpP0)

        ' The side front moves left by 4 and the busk pocket right by 6.
        dpP0.X = 6
        dpP0.Y = 0#
        Call SeparatePieces(102, dpP0)
    End Sub


    ''' <summary>
    ''' Drafts a four-piece back: back (104), side back (105), side (106) and strap (107). The side
    ''' back and side end in rounded tabs below the waist. Three quarters of (FWaist - 2) is added
    ''' to the back waist, balancing what EighteenCorsetFront took away.
    ''' </summary>
    Friend Sub EighteenCorsetBack()
        Dim Obtuse As Point2d
        Dim Obtuse2 As Point2d
        Dim Offset As Integer = 0
        Dim WaistIncrease As Double = 0
        Dim BackWaist As Double = 0
        Dim BackFrontIncrease As Double = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtSetting.CfLength
        CbHem.X = CbNeckPt.X
        CbHem.Y = 0
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -1

        'find side armscye
        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y

        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)

        'find side outside armscye point
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        dpP0.X = CbNeckPt.X
        dpP0.Y = BArmDepth.Y
        LegLength = LINELENGTH(dpP0, BArmDepth)
        ' The strap anchor is a third of the way across here, not half as in the other backs.
        Obtuse.X = CbNeckPt.X + LegLength / 3

        Obtuse.Y = CbNeckPt.Y + 1
        Obtuse2.X = Obtuse.X + 2
        Obtuse2.Y = Obtuse.Y - 0.5

        Locate(Obtuse, Obtuse2, 2, Obtuse2)
        ' FWaist 7 gives BackWaist 3.75, so the side back's waist curve is BWaist + 3.75 long.
        BackWaist = (FWaist - 2) * 0.75
        WaistIncrease = BWaist + BackWaist

        ' The back's waist seam point is fixed 2 from the CB.
        BWaistLeftDt.X = CbHem.X + 2
        BWaistLeftDt.Y = 0

        '-------------------------------------------------------------
        '   BACK
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        CbNeckPt.X = CbNeckPt.X + Offset
        CbHem.X = CbHem.X + Offset
        ' The CB edge ends at the waist; the part below is drawn next.
        AddLineBP(CbNeckPt, CbHem)
        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = dpP0.X

        dpP1.Y = CbHem.Y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP0, Obtuse)

        ' The CB continues CbWaistDepth below the waist. The lower edge curves from there to a
        ' point 1 beyond the seam point and 0.5 higher.
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y - udtSetting.CbWaistDepth
        AddLineBP(CbHem, dpP0)

        ' dpP1 bows the arc; dpP2 is where the back's lower edge meets the seam extension.
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y - udtSetting.CbWaistDepth
        dpP2.X = BWaistLeftDt.X + 1
        dpP2.Y = dpP1.Y + 0.5
        AddArcBP(dpP0, dpP1, dpP2)
        ' The back's seam runs from Obtuse2 through the waist point to the lower edge.
        AddLineBP(Obtuse2, BWaistLeftDt)
        AddLineBP(BWaistLeftDt, dpP2)
        RectangleMarking(BWaistLeftDt)

        AddLineBP(Obtuse, Obtuse2)

        CircleMarking(Obtuse)
        RectangleMarking(Obtuse2)

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        '-------------------------------------------------------------
        '   SIDE BACK
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' LArmMid is a 0.25 offset turned with -gdRAngle. It bows the armhole arc from BArmDepth
        ' used on the side piece.
        Locate(BArmDepth, BSideWaist, 0.25, LArmMid)
        LinePt(BArmDepth, LArmMid, 0.25, -gdRAngle, LArmMid)

        ' P0 is the middle of the armhole curve from Obtuse2 down to BArmDepth. The side back
        ' takes the upper half, and the side piece takes the lower half from BArmDepth to P0.
        LocateMidArc(Obtuse2, LArmMid, BArmDepth, P0)
        dpP0.X = P0.X - 0.25
        dpP0.Y = P0.Y + 0.125
        AddArcBP(Obtuse2, dpP0, P0)
        dpP0.X = BWaistLeftDt.X + 0.25
        dpP0.Y = BWaistLeftDt.Y

        ' BSideWaist is replaced by the point WaistIncrease along the curve from CbHem through
        ' BWaistLeftDt.
        LocatePtArc(CbHem, BWaistLeftDt, BSideWaist, WaistIncrease, BSideWaist)
        ' BWaistRightDt is the midpoint of the curve from the back's seam point to that side
        ' waist. The side back's waist ends there.
        LocateMidArc(BWaistLeftDt, dpP0, BSideWaist, BWaistRightDt)

        ' The side back's edges go from the seam point to Obtuse2 and from BWaistRightDt to P0.
        AddLineBP(BWaistLeftDt, Obtuse2)
        RectangleMarking(BWaistLeftDt)
        AddLineBP(BWaistRightDt, P0)
        FilledRectangleMarking(BWaistRightDt)

        'find side back bust dart mid point and waist dart marking point
        LegLength = LINELENGTH(BWaistLeftDt, BWaistRightDt)
        ' The side back's waist width is kept, so the side piece's waist can be given the same
        ' width.
        BackFrontIncrease = LegLength
        ' P1 lies below the seam point along the seam line, at 0.75 CbWaistDepth, then moved 0.25
        ' to the right.
        Locate(BWaistLeftDt, Obtuse2, -(udtSetting.CbWaistDepth * 0.75), P1)
        P1.X = P1.X + 0.25

        ' P3 is a third of the way along the waist. P2 is placed a third of the waist width from
        ' P1, then turned with -gdRAngle at that length, giving a tab corner.
        Locate(BWaistLeftDt, BWaistRightDt, LegLength * 0.33, P3)
        ' P2 starts a third of the waist width from P1 toward the waist seam point.
        Locate(P1, BWaistLeftDt, LegLength * 0.33, P2)
        LinePt(P1, P2, LegLength * 0.33, -gdRAngle, P2)
        ' The first tab: the seam extension down to P1, the cut from P3 to P2, and a rounded end
        ' from P2 to P1.
        AddLineBP(BWaistLeftDt, P1)
        AddLineBP(P3, P2)
        LocateMid(P1, P2, P7)
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.5
        AddArcBP(P2, dpP0, P1)

        'do the same on the other side of the centerWaist
        Locate(BWaistRightDt, P0, -(udtSetting.CbWaistDepth * 0.75), P4)
        ' The other side mirrors it: P4 below BWaistRightDt, moved 0.25, and turned with gdRAngle.
        P4.X = P4.X + 0.25
        Locate(BWaistRightDt, BWaistLeftDt, LegLength * 0.33, P6)
        Locate(P4, BWaistRightDt, LegLength * 0.33, P5)
        LinePt(P4, P5, LegLength * 0.33, gdRAngle, P5)
        AddLineBP(BWaistRightDt, P4)
        AddLineBP(P5, P6)
        LocateMid(P4, P5, P7)
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.5
        AddArcBP(P4, dpP0, P5)

        ' The middle tab's corners P2 and P5 are pulled in toward their midpoint P7, to half of
        ' the outer tab's length each side, and joined by a rounded end.
        LocateMid(P2, P5, P7)
        ' LegLength is now the width of the outer tab's bottom, used to size the middle tab.
        LegLength = LINELENGTH(P1, P2)
        Locate(P7, P2, LegLength / 2, P2)
        Locate(P7, P5, LegLength / 2, P5)
        AddLineBP(P3, P2)
        AddLineBP(P6, P5)
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.5
        AddArcBP(P2, dpP0, P5)

        'ADD THE GRAINLINE
        dpP0.X = BWaistRightDt.X - 1
        dpP0.Y = CbNeckPt.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = CbHem.Y + 1
        DrawGrainline(dpP0, dpP1)
        'ADD NAME
        dpP0.X = BWaistRightDt.X - 2
        dpP0.Y = CbNeckPt.Y - 2

        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        '-------------------------------------------------------------
        '   SIDE
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)
        ' The side piece's armhole is the lower half of the back armhole curve, from BArmDepth to
        ' P0.
        AddArcBP(BArmDepth, LArmMid, P0)

        dpP0.X = BWaistLeftDt.X + 0.25
        dpP0.Y = BWaistLeftDt.Y
        ' BSideWaist is set again, gdFSideseamLength from BArmDepth, so the side seam matches the
        ' front.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        ' BWaistRightDt is placed BackFrontIncrease from the new side waist, so the side piece's
        ' waist is as wide as the side back's.
        Locate(BSideWaist, BWaistRightDt, BackFrontIncrease, BWaistRightDt)

        AddLineBP(BArmDepth, BSideWaist)
        FilledCircleMarking(BSideWaist)
        AddLineBP(BWaistRightDt, P0)
        FilledRectangleMarking(BWaistRightDt)

        'find side back bust dart mid point and waist dart marking point
        LegLength = LINELENGTH(BSideWaist, BWaistRightDt)

        ' The side piece's tab corners sit 1 toward the CB and 0.75 CbWaistDepth below its two
        ' waist points.
        P1.X = BSideWaist.X - 1
        P1.Y = BSideWaist.Y - (udtSetting.CbWaistDepth * 0.75)
        P4.X = BWaistRightDt.X - 1
        P4.Y = BWaistRightDt.Y - (udtSetting.CbWaistDepth * 0.75)
        Locate(BSideWaist, BWaistRightDt, LegLength * 0.33, P3)
        ' P2 and P5 are 0.3 of the waist width in from each corner and are then moved 0.25 toward
        ' the waist cut points.
        Locate(P1, P4, LegLength * 0.3, P2)
        AddLineBP(BSideWaist, P1)
        ' P2 is moved 0.25 toward P3.
        Locate(P2, P3, 0.25, P2)
        AddLineBP(P3, P2)
        LocateMid(P1, P2, P7)
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.5
        AddArcBP(P2, dpP0, P1)

        Locate(BWaistRightDt, BSideWaist, LegLength * 0.33, P6)
        Locate(P4, P1, LegLength * 0.3, P5)
        Locate(P4, BWaistRightDt, 0.25, P4)
        AddLineBP(BWaistRightDt, P4)
        AddLineBP(P5, P6)
        LocateMid(P4, P5, P7)
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.5
        AddArcBP(P4, dpP0, P5)

        ' The middle tab is narrowed toward P7 and rounded, as on the side back.
        LocateMid(P2, P5, P7)
        LegLength = LINELENGTH(P1, P2)
        Locate(P7, P2, LegLength / 2, P2)
        Locate(P7, P5, LegLength / 2, P5)
        AddLineBP(P3, P2)
        AddLineBP(P6, P5)
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.5
        AddArcBP(P2, dpP0, P5)

        'ADD THE GRAINLINE
        dpP0.X = BWaistRightDt.X + 1
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = dpP0.X

        dpP1.Y = CbHem.Y + 1
        DrawGrainline(dpP0, dpP1)
        'ADD NAME
        dpP0.X = BWaistRightDt.X + 1
        dpP0.Y = BArmDepth.Y - 2

        gsPieceName = "Side"
        DrawText(dpP0, 106)

        'back strap - 107
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = 0
        dpP0.Y = 0
        ' The strap follows StrapWidth, which EighteenCorsetFront does not set, so it uses the
        ' current setting.
        dpP1.X = -(udtSetting.StrapWidth + 1)
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        CircleMarking(dpP1)
        RectangleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 25

        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.StrapWidth
        dpP0.Y = 25
        dpP1.X = -udtSetting.StrapWidth
        dpP1.Y = 5

        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.StrapWidth
        dpP0.Y = 5

        dpP1.X = -udtSetting.StrapWidth
        dpP1.Y = 4.75

        dpP2.X = -(udtSetting.StrapWidth + 1)
        dpP2.Y = 0

        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = 25
        dpP1.X = -udtSetting.StrapWidth
        dpP1.Y = 25

        AddLineBP(dpP0, dpP1)

        DrawTriangleMarking(dpP0)
        DrawTriangleMarking(dpP1)

        dpP0.X = -1
        dpP0.Y = 2

        gsPieceName = "Strap"
        DrawText(dpP0, 107)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(105, colUSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(106, colUSSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(107, colUCBack, True)

        ' Back, side back and side move left by 16, 12 and 8. The strap moves -(gdBodyWidth + 20)
        ' across and 2 CbWaistDepth down.
        dpP0.X = -16
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = -12
        dpP0.Y = 0
        SeparatePieces(105, dpP0)

        dpP0.X = -8
        dpP0.Y = 0
        SeparatePieces(106, dpP0)

        ' With a body width of 20 and CbWaistDepth 1, the strap moves to (-40, -2).
        dpP0.X = -(gdBodyWidth + 20)
        dpP0.Y = -udtSetting.CbWaistDepth * 2
        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a two-piece front, front (100) and side front (102), divided by a waist seam under
    ''' FUDartPoint. The side bust dart is closed by rotating the armhole and side points about
    ''' FUDartPoint by the dart angle. The side front is then drawn from the rotated points.
    ''' </summary>
    Friend Sub SeventeenCorset2Front()
        Dim fArms As Double = 0
        Dim sCenterWaist As Double = 0
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            FrontFinLength = 0
            BackFinLength = 0
            Depth = udtMeas.Cb / 2
            ' CalcCorsetSideBustDart fills the side dart's top, bottom and centre, and also
            ' FSideWaist and FArmDepth. The angle at FUDartPoint between the dart's edges comes
            ' next.
            CalcCorsetSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = Depth - udtSetting.Armdrop
            ' The waist seam takes half the hip-to-waist difference. FHip 10 and FWaist 7 give
            ' 1.5.
            FWDart = (FHip - FWaist) / 2
            ' The side waist lies halfway between the waist and hip widths: -8.5 for these
            ' numbers.
            FSideWaist.X = -(FWaist + FWDart)

            CfWaistPt.Y = 0
            CfWaistPt.Y = -udtSetting.CfWaistDepth

            ' The seam legs sit FWDart/2 either side of FUDartPoint.X: ±0.75 here.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = FrontFinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' CInt rounds half to even, so FrontFinLength 0 and CfWaistDepth 1.5 pass -2, and
            ' CfWaistDepth 2.5 also passes -2.
            CorsetOffShoulderFrontNeckline(BustAdj, NeckPt, ShoulderPt, CInt(FrontFinLength - udtSetting.CfWaistDepth))
            ' fArms is half the front width plus design ease. The armhole top is placed that far
            ' from the CF, less 0.25, plus FChestWidth.
            fArms = udtMeas.FWidth / 2 + gdDesignEase
            sCenterWaist = fArms - 0.25 + udtSetting.FChestWidth
            ArmscyeTop.X = -sCenterWaist
            ' The armhole top's height is halfway between Depth and Cf, plus FChestLevel, minus
            ' Armdrop. Cf 15 and Depth 8 give 11.5 before the adjustments.
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + _
            udtSetting.FChestLevel - udtSetting.Armdrop

            ' UArmMid is 0.25 from the shoulder toward the armhole top, then lowered 0.05.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UArmMid)
            UArmMid.Y = UArmMid.Y - 0.05
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' ShoulderRight sits at half the shoulder length plus ShoulderDartPos from the neck
            ' point.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            ' ShoulderRight is placed along the line from NeckPt toward ShoulderPt.
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Each rotation passes the point's own distance from FUDartPoint, so only its
            ' direction changes by SideDartAngle.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' The seam's side leg sits 1 lower than its CF leg.
            WaistRightDart.Y = 0
            WaistLeftDart.Y = -1


            ' The shoulder curve is bowed by a point 0.25 from ShoulderPt toward gdpFShldPt,
            ' raised 0.05.
            Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            P2.Y = P2.Y + 0.05
            AddArcBP(NeckPt, P2, ShoulderPt)

            ' P0 sits 2 toward the armhole top and bows the arc from the shoulder down to
            ' FUDartPoint.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            ' The front's armhole edge runs from the shoulder straight to FUDartPoint, so the
            ' armhole below belongs to the side front.
            AddArcBP(ShoulderPt, P0, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)

            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistRightDart.Y - 0.25
            ' The front's waist runs from the seam to CfWaistPt, bowed 0.25 below.
            AddArcBP(WaistRightDart, dpP0, CfWaistPt)


            'SIDE FRONT LEFT PIECE
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFRONT)

            ' The side waist is put back on the waist level after the dart calculation.
            FSideWaist.Y = FrontFinLength

            ' The side front's armhole uses the rotated points; its length is stored in gdFArmBot.
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)

            'FIND SIDE WAIST DART BOTTOM POINTS
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            ' The side front's seam edge is a line down from the armhole, a line up from the
            ' waist, and an arc through P2 between them.
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            AddLineBP(FArmDepth, FSideWaist)
            ' Stored for SeventeenCorset2Back, which sizes its side through CalcBackArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = FSideWaist.X + 0.25
            dpP0.Y = FSideWaist.Y + 0.05
            AddArcBP(WaistLeftDart, dpP0, FSideWaist)

            'ADD GRAINLINE
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)

            'add name
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(102, colUSFRONT, True)

            ' Only the side front moves, by -3.
            dpP0.X = -3
            dpP0.Y = 0#
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim currentMethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a two-piece back, back (104) and side (105), divided by a seam under BUDartPoint.
    ''' Their waist edges are spread by half the hip-to-waist difference. The armhole length is
    ''' totalled into gdBArmLength.
    ''' </summary>
    Friend Sub SeventeenCorset2Back()

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BackFinLength = 0
        Depth = udtMeas.Cb / 2
        Dim RightDartPt As Point2d
        Dim LeftDartPt As Point2d
        ' BHip 9 and BWaist 6 give 1.5. The side waist then lies at -(gdBodyWidth - 7.5), which is
        ' -12.5 for a body width of 20.
        Dim BSideWaistIncrease As Double = (BHip - BWaist) / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' BSideWaist.X uses the back waist plus that increase, measured from the CB.
        BSideWaist.X = -(gdBodyWidth - (BWaist + BSideWaistIncrease))
        BSideWaist.Y = 0

        ' The seam legs sit 0.75 either side of BUDartPoint for the example.
        LeftDartPt.X = BUDartPoint.X - BSideWaistIncrease / 2
        LeftDartPt.Y = 0
        RightDartPt.X = BUDartPoint.X + BSideWaistIncrease / 2
        RightDartPt.Y = 0

        '-----------------------------------------
        '   SEE CONSTRUCTION HERE

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' CalcBackShoulderDarts runs before the neckline helper and before gdpBShldPt is read.
        CalcBackShoulderDarts()
        ' The neckline helper fills NeckPt and ShoulderPt, which the shoulder line below joins.
        CorsetOffShoulderBackNeckline(NeckPt, ShoulderPt, BackFinLength)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' UArmMid and ArmscyeTop are placed from the back shoulder by fixed drops of 4 and 5.5,
        ' adjusted by BChestLevel and Armdrop.
        UArmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UArmMid.Y = gdpBShldPt.Y - 4 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UArmMid.X - 0.01
        ArmscyeTop.Y = gdpBShldPt.Y - 5.5 + udtSetting.BChestLevel - udtSetting.Armdrop

        ' The back's armhole edge runs from the shoulder to BUDartPoint, bowed by a point found
        ' 0.25 along a curve near the armhole top.
        AddLineBP(ShoulderPt, NeckPt)
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        ' dpP1 is replaced by the point LocatePtArc finds on that curve.
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, 0.25, dpP1)

        ' The back piece's armhole edge ends at the seam top BUDartPoint.
        AddArcBP(ShoulderPt, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, LeftDartPt)
        dpP0.X = -gdBodyWidth
        dpP0.Y = LeftDartPt.Y
        AddLineBP(LeftDartPt, dpP0)

        '-----------------------------------------
        '   SIDES AND BACK
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The side armhole point is computed from the front's side seam length and the side waist.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        dpP1.X = UArmMid.X
        dpP1.Y = UArmMid.Y - 1
        ' Short line from just below UArmMid to the armhole top. Its length is stored as
        ' gdBArmLine.
        AddLineBP(dpP1, ArmscyeTop)
        gdBArmLine = LINELENGTH(dpP1, ArmscyeTop)
        'back armhole
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        ' The lower armhole arc on the side piece; its length is stored as gdBArmBot.
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        ' The total adds gdBArmTop as it stands to the lower arc just measured.
        gdBArmLength = gdBArmTop + gdBArmBot

        ' The side piece's seam edge and its top line from UArmMid to BUDartPoint.
        AddLineBP(BUDartPoint, RightDartPt)
        dpP0.X = UArmMid.X
        dpP0.Y = UArmMid.Y - 1
        dpP1.X = UArmMid.X - 0.25
        dpP1.Y = UArmMid.Y - 1.1
        AddArcBP(dpP0, dpP1, BUDartPoint)
        AddLineBP(RightDartPt, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        'add grainline
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 0.5
        dpP1.X = dpP0.X
        dpP1.Y = BSideWaist.Y + 0.5

        DrawGrainline(dpP0, dpP1)
        'ADD NAME
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1

        gsPieceName = "Side Front/Back"
        DrawText(dpP0, 105)

        If (udtSetting.SeamAll > 0) Then AddSeams(105, colUSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)

        ' The side moves by -6 and the back by a further -6. Both X values are stored in the
        ' global offsets.
        dpP0.X = -6
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 6
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X


    End Sub

    ''' <summary>
    ''' Drafts a bra-top corset front: upper bra cup (131), lower right cup (103), corset front
    ''' (100), lower left cup (101) and corset side front (102). All are built around FUDartPoint
    ''' from the side dart angle. The straight back is then drafted by CorsetStraightBack.
    ''' </summary>
    Friend Sub BraTopCorsetFront()
        Dim ok As Point2d = New Point2d

        '-----------------------------
        '   PREPARE
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFRONT)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' The hem sits 3 below half the hip depth, and the lower seam point 2 above it.
            ' HipDepth 8 gives -7 and -5.
            FrontFinLength = -(udtSetting.HipDepth / 2 + 3)
            ' FLDartPoint.Y is set relative to the hem so the vertical drop below the seam is 2.
            FLDartPoint.Y = FrontFinLength + 2

            Depth = (udtMeas.Cf / 3) * 2

            ' The waist seam takes the hip width less 1.5, minus the waist: FHip 10 and FWaist 7
            ' give 1.5.
            FWDart = (FHip - 1.5) - FWaist

            ' ok receives the output that CalcSheathSideBustDart fills in the slot where
            ' WaistCincher passes FArmDepth. It is rotated and shifted below to become the top of
            ' the side seam.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, ok, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The side waist is put back on the waist line after the dart calculation.
            FSideWaist.Y = 0
            FSideHip.X = -FHip
            FSideHip.Y = -(udtSetting.HipDepth / 2)

            ' ShoulderRight starts at the midpoint of the neck and shoulder points.
            LocateMid(gdpFNeckPt, gdpFShldPt, ShoulderRight)

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y + udtSetting.BraHeight
            dpP1.X = -1
            dpP1.Y = FUDartPoint.Y + udtSetting.BraHeight

            ' It is then moved to where the line from that midpoint to FUDartPoint crosses the
            ' horizontal BraHeight above FUDartPoint: the strap point of the cup.
            FindInt(ShoulderRight, FUDartPoint, dpP0, dpP1, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            ' ShoulderLeft is ShoulderRight rotated about FUDartPoint by twice the side dart
            ' angle, at the same distance.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle * 2, ShoulderLeft)

            ' ok is raised 2 BustAdj, rotated about FUDartPoint by the dart angle, and moved 0.375
            ' right.
            ok.Y = ok.Y + BustAdj * 2
            LegLength = LINELENGTH(FUDartPoint, ok)
            LinePt(FUDartPoint, ok, LegLength, SideDartAngle, ok)
            ' The 0.375 shift moves ok to the right.
            ok.X = ok.X + 0.375
            ' The angle now spans ShoulderRight to ShoulderLeft. The upper bra uses it with a
            ' negative sign to rotate the side points back.
            SideDartAngle = CalcAngle(FUDartPoint, ShoulderRight, ShoulderLeft)

            'DRAW AND ADD CENTER FRONT
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            ' The waist seam legs sit FWDart/2 either side of FUDartPoint.X.
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            ' The cup bottoms lie 3 + BustAdj down each seam leg from FUDartPoint, then move 0.25
            ' outward each.
            Locate(FUDartPoint, WaistRightDart, 3 + BustAdj, RCfBottom)
            Locate(FUDartPoint, WaistLeftDart, 3 + BustAdj, LCfBottom)

            ' RCfBottom moves 0.25 right and LCfBottom 0.25 left.
            RCfBottom.X = RCfBottom.X + 0.25
            LCfBottom.X = LCfBottom.X - 0.25

            'FIND RIGHT CF WAIST MIDPOINT
            dpP0.X = -0.375
            ' The angle between a horizontal ray at X=-0.375 and the point 0.5 below it. MidCf is
            ' that ray's end rotated by it.
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -0.375
            dpP1.Y = FUDartPoint.Y - 0.5

            ' dAngle is first computed here for MidCf.
            dAngle = CalcAngle(FUDartPoint, dpP0, dpP1)

            LegLength = LINELENGTH(FUDartPoint, dpP0)
            ' MidCf keeps its distance from FUDartPoint and only turns by dAngle.
            LinePt(FUDartPoint, dpP0, LegLength, dAngle, MidCf)

            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -0.375
            dpP1.Y = FUDartPoint.Y - 0.5

            ' dAngle is recalculated with the same 0.5 drop used for MidCf, so MidSide is turned
            ' by the same angle.
            dAngle = CalcAngle(FUDartPoint, dpP0, dpP1)

            ' FArmDepth is the point 1.5 along the curve from ok, bowed by a point 0.25 right and
            ' 0.05 up, toward ShoulderLeft.
            dpP0.X = ok.X + 0.25
            dpP0.Y = ok.Y + 0.05

            ' FArmDepth is written by LocatePtArc here.
            LocatePtArc(ok, dpP0, ShoulderLeft, 1.5, FArmDepth)

            dpP0.X = LCfBottom.X - 1
            dpP0.Y = LCfBottom.Y
            ' FSideWaist becomes the crossing of the side line from ok with the horizontal through
            ' LCfBottom.
            FindInt(ok, FSideWaist, LCfBottom, dpP0, FSideWaist)

            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y

            ' MidSide is where the side line crosses FUDartPoint's height, turned about
            ' FUDartPoint by -dAngle.
            FindInt(FArmDepth, FSideWaist, FUDartPoint, dpP0, MidSide)

            LegLength = LINELENGTH(FUDartPoint, MidSide)
            ' MidSide keeps its distance from FUDartPoint and only turns.
            LinePt(FUDartPoint, MidSide, LegLength, -dAngle, MidSide)

            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -0.375
            dpP1.Y = RCfBottom.Y

            ' RMidArc bows the right cup's lower arc. It is a point 1.375 up from the cup-bottom
            ' level on X=-0.375, turned 45 degrees.
            Locate(dpP1, dpP0, 1.375, P0)

            ' DEG2RAD converts the 45 degrees for LinePt.
            LinePt(dpP1, P0, 1.375, DEG2RAD(45), RMidArc)

            ' The side point moves 1.5 toward LCfBottom. LMidArc is set off it at -45 degrees to
            ' bow the left cup's lower arc.
            Locate(FSideWaist, LCfBottom, 1.5, FSideWaist)
            Locate(FSideWaist, FArmDepth, 1, P0)
            ' LMidArc is set off FSideWaist at -45 degrees.
            LinePt(FSideWaist, P0, 1, DEG2RAD(-45), LMidArc)

            '----------------------------------------------------------
            '   UPPER BRA
            gActiveCAD.SetLayer(-1, 131)
            ' The upper cup goes on layer 131.
            gActiveCAD.SetColor(-1, colYFront)

            CircleMarking(FUDartPoint)

            dpP1.X = -(0.25 + 0.375)
            dpP1.Y = FUDartPoint.Y + 1.25

            dpP2.X = -0.375
            dpP2.Y = FUDartPoint.Y + 1

            ' The cup's top edge curves from the strap point to 1 above FUDartPoint at X=-0.375.
            AddArcBP(ShoulderRight, dpP1, dpP2)
            AddLineBP(FUDartPoint, MidCf)

            CircleMarking(MidCf)
            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = -0.34
            dpP1.Y = FUDartPoint.Y + 0.75
            ' The CF-side edge curves down to MidCf.
            AddArcBP(dpP0, dpP1, MidCf)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            ' P0, P1 and P2 are the side points rotated back by the new SideDartAngle. They give
            ' the upper cup its own side seam and armhole arc.
            LinePt(FUDartPoint, FArmDepth, LegLength, -SideDartAngle, P0)

            LegLength = LINELENGTH(FUDartPoint, MidSide)
            ' P1 is MidSide rotated back the same way.
            LinePt(FUDartPoint, MidSide, LegLength, -SideDartAngle, P1)
            AddLineBP(P0, P1)
            CircleMarking(P1)

            dpP0.X = FArmDepth.X + 0.25
            dpP0.Y = FArmDepth.Y + 0.05

            LegLength = LINELENGTH(FUDartPoint, dpP0)
            ' P2 bows the arc from P0 up to the strap point.
            LinePt(FUDartPoint, dpP0, LegLength, -SideDartAngle, P2)
            AddArcBP(P0, P2, ShoulderRight)
            AddLineBP(P1, FUDartPoint)

            dpP0.X = FUDartPoint.X
            dpP0.Y = ShoulderRight.Y - 1
            dpP1.X = FUDartPoint.X
            dpP1.Y = MidCf.Y + 1
            ' The grainline starts straight down from 1 below the strap point and is turned -45
            ' degrees at its own length, giving a bias line.
            LegLength = LINELENGTH(dpP0, dpP1)

            ' dpP1 is replaced by the turned end point.
            LinePt(dpP0, dpP1, LegLength, DEG2RAD(-45), dpP1)
            'add grainline
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = ShoulderRight.Y - 2

            gsPieceName = "Upper Bra"
            DrawText(dpP0, 131)


            '----------------------------------------------------------
            '   LOWER RIGHT BRA
            gActiveCAD.SetLayer(-1, 103)
            ' Lower right cup on layer 103, bounded by the lines to MidCf and RCfBottom and the
            ' arc through RMidArc.
            gActiveCAD.SetColor(-1, colUSSFRONT)

            AddLineBP(FUDartPoint, MidCf)
            CircleMarking(MidCf)

            ' The cup's seam from FUDartPoint to the right cup bottom.
            AddLineBP(FUDartPoint, RCfBottom)
            ' The curved edge matches the one drawn again on the corset front, so the two pieces
            ' join along it.
            AddArcBP(MidCf, RMidArc, RCfBottom)
            CircleMarking(FUDartPoint)
            CircleMarking(RCfBottom)

            'add grainline
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FUDartPoint.Y - 0.5
            dpP1.X = FUDartPoint.X + 1
            dpP1.Y = RCfBottom.Y + 0.25

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = RCfBottom.Y + 2

            gsPieceName = "Lower Right Bra"
            DrawText(dpP0, 103)

            '----------------------------------------------------------
            '   FRONT CENTER PIECE

            gActiveCAD.SetLayer(-1, 100)
            ' The corset front on layer 100 reaches from the hem up to the cup top at the CF.
            gActiveCAD.SetColor(-1, colUFRONT)

            ' The CF line runs from SeamAll below the seam point level to SeamAll above the cup
            ' top. It is drawn whatever SeamAll is.
            dpP0.X = 0
            dpP0.Y = FLDartPoint.Y - udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y + 1 + udtSetting.SeamAll

            'DRAW CF LINE
            DrawCF(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = -0.375
            dpP1.Y = FUDartPoint.Y + 1

            ' A short top edge 0.375 wide at the CF, 1 above FUDartPoint.
            AddLineBP(dpP0, dpP1)

            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = -0.34
            dpP1.Y = FUDartPoint.Y + 0.75

            AddArcBP(dpP0, dpP1, MidCf)
            'center front
            AddArcBP(MidCf, RMidArc, RCfBottom)
            ' The front's seam runs from the cup bottom to the waist point and on to FLDartPoint.
            AddLineBP(WaistRightDart, RCfBottom)
            CircleMarking(RCfBottom)
            CircleMarking(MidCf)
            ' Below FLDartPoint the seam drops vertically to the hem level.
            AddLineBP(WaistRightDart, FLDartPoint)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength

            ' The vertical drop from FLDartPoint to the hem.
            AddLineBP(dpP0, FLDartPoint)
            dpP0.X = 0
            dpP0.Y = FLDartPoint.Y
            dpP1.X = FLDartPoint.X
            dpP1.Y = FrontFinLength

            ' The hem runs from the CF at FLDartPoint's height to the seam's end at the hem level.
            AddLineBP(dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = 3

            gsPieceName = "Corset Front"

            DrawStyleText(dpP0, 100)

            'CENTER FRONT AND FOLDLINE TEXT
            dpP0.X = -0.125
            ' The CF text and the foldline text sit just inside the CF at heights 1 and 4.
            dpP0.Y = 1

            DrawCFText(dpP0)
            dpP0.X = -0.125
            dpP0.Y = 4
            DrawFoldlineText(dpP0)

            '---------------------------------------------------------
            '   LOWER LEFT BRA

            gActiveCAD.SetLayer(-1, 101)
            ' Lower left cup on layer 101, between FUDartPoint, MidSide and LCfBottom.
            gActiveCAD.SetColor(-1, colUCFRONT)

            CircleMarking(FUDartPoint)
            AddLineBP(FUDartPoint, LCfBottom)
            AddLineBP(FUDartPoint, MidSide)

            CircleMarking(MidSide)
            ' LMidArc is raised 0.1 before both the left cup and the side front use it, so their
            ' shared edge matches.
            LMidArc.Y = LMidArc.Y + 0.1
            AddArcBP(MidSide, LMidArc, LCfBottom)

            CircleMarking(LCfBottom)
            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y - 0.5
            dpP1.X = FUDartPoint.X - 1
            dpP1.Y = RCfBottom.Y + 0.25

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FUDartPoint.X - 3
            dpP0.Y = LCfBottom.Y + 2

            gsPieceName = "Lower Left Bra"
            DrawText(dpP0, 101)


            '---------------------------------------------------------
            '   SIDE FRONT LEFT PIECE 102

            gActiveCAD.SetLayer(-1, 102)
            ' Corset side front on layer 102.
            gActiveCAD.SetColor(-1, colUSFRONT)

            ' The side waist is reset to 1.5 inside the hip width on the waist line for the side
            ' front.
            FSideWaist.X = -(FHip - 1.5)
            FSideWaist.Y = 0

            ' The side front's armhole runs from ok to FArmDepth and on to MidSide.
            AddLineBP(ok, FArmDepth)
            AddLineBP(FArmDepth, MidSide)
            CircleMarking(MidSide)
            AddArcBP(MidSide, LMidArc, LCfBottom)
            AddLineBP(ok, FSideWaist)
            ' Measured from ok, the rotated top of the side seam. CorsetStraightBack reads this
            ' value.
            gdFSideseamLength = LINELENGTH(ok, FSideWaist)

            dpP1.X = FSideHip.X

            dpP1.Y = FSideHip.Y + 0.25
            ' The hip curve runs from the side waist to the side hip point, bowed 0.25 above it.
            AddArcBP(FSideWaist, dpP1, FSideHip)
            CircleMarking(LCfBottom)
            AddLineBP(WaistLeftDart, FLDartPoint)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength

            AddLineBP(dpP1, FLDartPoint)


            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength

            AddLineBP(FSideHip, dpP1)

            P0.X = LCfBottom.X - 0.25
            P0.Y = LCfBottom.Y
            AddLineBP(LCfBottom, WaistLeftDart)


            'add grainline
            dpP0.X = MidSide.X + 3
            dpP0.Y = ok.Y - 4
            dpP1.X = MidSide.X + 3
            dpP1.Y = FLDartPoint.Y + 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = MidSide.X + 1
            dpP0.Y = 3

            gsPieceName = "Corset Side Front"
            DrawText(dpP0, 102)
            If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFRONT, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFRONT, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(102, colUSFRONT, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(103, colUSSFRONT, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(131, colYFRONT, True)

            ' Each layer moves by its own offset. The corset front on layer 100 stays on the CF.
            dpP0.X = -3
            dpP0.Y = 2
            SeparatePieces(101, dpP0)

            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(131, dpP0)

            dpP0.X = -4
            dpP0.Y = 0#
            SeparatePieces(102, dpP0)

            dpP0.X = -1
            dpP0.Y = 2#
            SeparatePieces(103, dpP0)

            '-------------------------------
            '   BACK
            CorsetStraightBack()

        Catch ex As Exception
            ' Failures inside CorsetStraightBack are reported here under this routine's name.
            Dim currentMethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a three-piece straight back: back (104), back centre panel (105) and side back (106).
    ''' Two vertical seams divide them, one at BUDartPoint and one 3 toward the side. The hem is at
    ''' the lower seam point's level, and the side seam is set to the front's stored length.
    ''' </summary>
    Friend Sub CorsetStraightBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBACK)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' The lower seam point is half the hip depth below the waist, and the hem is set to that
        ' level.
        BLDartPoint.Y = -udtSetting.HipDepth / 2

        ' HipDepth 8 gives a hem at -4. The seam ends then drop to -7 and -5.5.
        BackFinLength = BLDartPoint.Y
        udtStyle.NumBTorsoDarts = 1


        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' The side waist is 1.5 in from the back hip width; the hip point is at the full width.
        BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))
        BSideWaist.Y = 0

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BLDartPoint.Y

        ' The returned width is halved, and each seam leg sits half of that either side of its
        ' centre.
        BWDart = GetBackDartWidth(BWaist, BHip)
        BWDart = BWDart / 2
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistLeftDart.Y = 0
        ' The second seam is centred 3 toward the side of BUDartPoint.
        SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart / 2
        SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart / 2
        SideWaistRightDart.Y = 0

        ' The side armhole point is given the front's stored side seam length, starting from the
        ' side waist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The top points are levelled at the moved armhole height.
        BUDartPoint.Y = BArmDepth.Y
        SideBUDartPoint.X = BUDartPoint.X + 3
        SideBUDartPoint.Y = BUDartPoint.Y
        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = BLDartPoint.Y

        CalcBackShoulderDarts()
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength


        ' BraClosure 5 and values other than 1 draw a plain CB edge. BraClosure 1 marks it and
        ' adds a 1-wide strip to the left.
        Select Case udtStyle.BraClosure
            Case 5
                AddLineBP(CbNeckPt, CbHem)
            Case 1
                DrawMarkings(CbNeckPt, CbHem)
                dpP0.X = CbNeckPt.X - 1
                dpP0.Y = CbNeckPt.Y
                AddLineBP(CbNeckPt, dpP0)
                dpP0.X = CbNeckPt.X - 1
                dpP0.Y = CbNeckPt.Y
                dpP1.X = CbHem.X - 1
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = CbHem.X - 1
                dpP1.Y = CbHem.Y
                AddLineBP(CbHem, dpP1)
            Case Else
                AddLineBP(CbNeckPt, CbHem)
        End Select


        ' The top edge runs from the CB to the first seam.
        dpP1.X = BUDartPoint.X
        dpP1.Y = CbNeckPt.Y

        AddLineBP(CbNeckPt, dpP1)
        AddLineBP(BUDartPoint, WaistLeftDart)
        AddLineBP(WaistLeftDart, BLDartPoint)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(BLDartPoint, dpP1)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3

        ' The back's hem slopes from the CB to 3 below the lower seam point.
        AddLineBP(CbHem, dpP1)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBACK)

        ' Back centre panel: top to the second seam, first seam through the right waist point.
        AddLineBP(BUDartPoint, SideBUDartPoint)
        AddLineBP(BUDartPoint, WaistRightDart)
        AddLineBP(WaistRightDart, BLDartPoint)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(BLDartPoint, dpP1)

        'add grainline
        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' The second seam's left leg ends 1.5 below the hem level, where the panel's hem meets it.
        AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        AddLineBP(SideWaistLeftDart, SideBLDartPoint)
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(SideBLDartPoint, dpP1)

        'BOTTOM SHAPES
        dpP0.X = BLDartPoint.X
        ' The panel's hem joins the two seam ends, 3 and 1.5 below the hem level.
        dpP0.Y = BLDartPoint.Y - 3
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5

        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBACK)

        'SIDE SIDE CONSTRUCTION
        AddLineBP(BArmDepth, SideBUDartPoint)
        ' Side back: the second seam's right leg from the top down to the hem level.
        AddLineBP(SideBUDartPoint, SideWaistRightDart)
        AddLineBP(SideWaistRightDart, SideBLDartPoint)

        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(SideBLDartPoint, dpP1)
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        ' The hip curve runs to the full back hip width, then the hem goes to the seam end.
        AddArcBP(BSideWaist, dpP0, BSideHip)
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(BSideHip, dpP1)
        'add grainline
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3

        DrawGrainline(dpP0, dpP1)

        'ADD NAME
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 1

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BArmDepth.Y - 1

        gsPieceName = "Back Center Panel"
        DrawText(dpP0, 105)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 1

        gsPieceName = "Side Back"
        DrawText(dpP0, 106)

        If (udtSetting.SeamAll > 0) Then AddSeams(104, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(105, colUSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(106, colUSSBack, True)

        ' The pieces step left from -(FHip + 2) by 5. The X value in dpP0 after each call is
        ' stored in the global offsets.
        dpP0.X = -(FHip + 2)
        dpP0.Y = 0
        SeparatePieces(106, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        SeparatePieces(105, dpP0)

        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
