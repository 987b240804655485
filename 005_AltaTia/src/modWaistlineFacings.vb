' Draws the front and back waistline facing pieces for several pant and skirt cuts into the active
' CAD drawing. Each routine takes the same path. It loads the garment's dimensions into the
' module-level fields and works out the dart points. It then draws the front piece on layer 129
' and the back piece on layer 139. Each piece ends with seam allowance (normally only when SeamAll
' is positive), a label and a call to SeparatePieces. Where a dart is used, the side-seam points
' are carried around the dart point by the dart angle before the waist arc and facing edge are
' measured. All points and lengths are module-level fields shared by every routine, so each
' routine refreshes them through GetPantDimensions or GetSkirtDimensions first, and values set
' while drawing the front are still present when the back is drawn.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modWaistlineFacings

    Dim BExtension As Double
    ''' <summary>
    ''' Shared working points for every routine in the module; each call overwrites them, and
    ''' whatever a routine leaves behind is still there for the next routine that runs.
    ''' </summary>
    Dim FMidHip, BMidHip, FMidCrotch, BMidCrotch, CrotchInt, MidCrotch, MidHip, CrotchPt, SideAtWaist, SideHip As Point2d
    Dim FHip, BHip, FWaist, BWaist, SDart, FCwd, BCwd, Sideseam, CFront, CBack As Double
    Dim FGrain, BGrain, FHem, BHem, FDart, BDart, FCrotchExt, BCrotchExt As Double
    Dim CbWaistPt, FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, CbWaist As Point2d
    Dim CbDart As Double
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim FExtension, DartAngle As Double
    Dim DartPoint As Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' Scratch points reused step by step with changing meaning, e.g. P0 first holds a turned
    ''' side-waist point and is then replaced by the end of the waist arc.
    ''' </summary>
    Dim P0, P1, P2, P3, P4, P5, P6 As Point2d
    Dim CfWaistPt, BSideWaist, FSideHip, BSideHip As Point2d
    Dim BCrotchPt As Point2d
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Pant facings where the front has a straight waist and no dart turning, while the back piece
    ''' is built exactly as in PantFacing.
    ''' </summary>
    Friend Sub PantNoDartFacing()

        ' Must run first: every point and length read below is filled here, and values left by an
        ' earlier routine would otherwise be used.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' The front value adds the grain distance to the side hip X and the back value subtracts
        ' it; both serve only as middle points for arcs and as label positions.
        FCwd = FSideHip.X + FGrain
        BCwd = BSideHip.X - BGrain

        'Draw pattern outline
        'Draw the Front Facing
        FMidHip.X = 0 + udtSetting.FCrotchWidth
        ' Front crotch reference: a third of crotch depth plus ease above the crotch point,
        ' adjusted by the user height setting, e.g. depth 10 and ease 0.5 give CrotchPt.Y + 3.5 +
        ' FCrotchHeight.
        FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
        ' gdFWaistLength is a module-external global, so the straight front waist length measured
        ' here is left for other code to read.
        AddLineBP(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        ' A point 0.25 above the side hip gives LocatePtArc a third point so the side seam is
        ' treated as a curve from side waist to side hip.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        ' Two points down the side curve, at facing width less 0.25 and at facing width, e.g. 2.25
        ' and 2.5 for a 2.5 width, become the middle and end of the short side arc.
        LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth - 0.25, P0)
        LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, P1)
        AddArcBP(FSideWaist, P0, P1)

        FMidHip.X = udtSetting.FCrotchWidth
        FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
        ' P0 is taken facing-width along the line from the front waist toward FMidHip, so the
        ' centre-front edge follows the crotch direction rather than a vertical.
        Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, P0)
        AddLineBP(CfWaistPt, P0)
        AddLineBP(P0, P1)

        'seam allowance
        If udtSetting.SeamAll > 0 Then
            ' AddSeams receives the layer number, so the whole front outline has to be on layer
            ' 129 before this runs.
            AddSeams(129, colFacingFront, True)
        End If

        'grainline and notches on all pieces
        dpP0.X = FCwd - 0.5
        ' Label sits half a unit left of the front grain X and one unit below the waist.
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Front Facing"
        DrawText(dpP0, 129)
        'just to separate the pieces
        dpP0.X = 0
        ' Fixed (0, 8) offset passed to SeparatePieces for the front layer; the back uses (-4, 8).
        dpP0.Y = 8
        SeparatePieces(129, dpP0)
        'draw the Back Facing
        gActiveCAD.SetLayer(-1, 139)
        ' Layer and colour switch before any back geometry so every back entity lands on layer 139
        ' for AddSeams and SeparatePieces.
        gActiveCAD.SetColor(-1, colFacingBack)

        ' Overwrites the shared dart fields with back values; any front dart data is gone from
        ' here on.
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        ' Two short segments define a horizontal line through BCrotchPt and a vertical line at X =
        ' -gdBodyWidth. With gdBodyWidth 7 and BCrotchPt.Y 2, CrotchInt is expected at (-7, 2).
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        ' The back mid-hip starts halfway between the side-hip-height point and CrotchInt, e.g.
        ' (-7, 10) and (-7, 2) give (-7, 6).
        LocateMid(dpP2, CrotchInt, BMidHip)
        ' Lowered by a twentieth of crotch depth (10 gives 0.5), then shifted by the user's back
        ' crotch width and height settings.
        BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
        BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
        ' BMidHip is replaced by the point facing-width from the back waist toward it, which fixes
        ' the length of the centre-back edge.
        Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        AddLineBP(BMidHip, CbWaistPt)
        ' Argument order is reversed from the front (RDart1 before LDart1). With a single back
        ' dart only half the angle is used.
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        ' Each side point (waist, 0.25 above hip, hip) is handed to LinePt with its own distance
        ' from DartPt1 and the dart angle, so the turned points keep their radius from the dart
        ' point.
        LegLength = LINELENGTH(BSideWaist, DartPt1)      'left leg length (shorter)
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        ' Middle point for the back waist arc, at the back grain X on the waist height.
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
        ' P0 is replaced by the point LocatePtArc finds for the back waist length BWaist along the
        ' arc through the waist, dpP1 and the turned side waist.
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        'add the facing width
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        ' P3 is facing-width down the turned side curve; this straight line closes the side edge
        ' of the back facing.
        AddLineBP(P3, P0)
        'now draw the facing hemline arc
        dpP1.X = BCwd
        ' Bottom arc of the back facing runs from the shortened centre back to P3, bowing through
        ' the grain X at facing depth.
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(BMidHip, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = -(gdBodyWidth - 1.5)
        ' Label X is 1.5 inside -gdBodyWidth, e.g. -5.5 for a body width of 7.
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        dpP0.X = -4
        dpP0.Y = 8
        SeparatePieces(139, dpP0)

    End Sub


    ''' <summary>
    ''' Pant facings with the front dart turned into the side seam; the back half repeats the
    ''' PantNoDartFacing back.
    ''' </summary>
    Friend Sub PantFacing()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        FCwd = FSideHip.X + FGrain
        BCwd = BSideHip.X - BGrain
        'Draw pattern outline
        'Draw the Front Facing

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        FMidHip.X = 0 + udtSetting.FCrotchWidth
        FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
        ' FMidHip is cut down to the point facing-width from the front waist toward it, so the
        ' front centre edge is exactly the facing width long.
        Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, FMidHip)
        AddLineBP(FMidHip, CfWaistPt)
        ' Front angle uses LDart1 then RDart1; halved when the style has a single front dart.
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        If udtStyle.NumFTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(FSideWaist, DartPt1)      'left leg length (shorter)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        dpP1.X = FCwd
        dpP1.Y = CfWaistPt.Y
        ' Front waist arc is measured from CfWaistPt to length FWaist through the front grain
        ' point, and its end replaces P0.
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        'add the facing width
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        ' P1 is reused as the side arc's middle, 0.125 short of P3 (2.375 for a 2.5 width), so the
        ' arc stays between P0 and P3.
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth - 0.125, P1)
        AddArcBP(P0, P1, P3)
        dpP1.X = FCwd
        dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
        ' Bottom edge arc joins the side end P3 back to the shortened centre front, passing the
        ' grain X at facing depth.
        AddArcBP(P3, dpP1, FMidHip)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If
        'grainline and notches on all pieces
        dpP0.X = CfWaistPt.X - 2
        ' Label two units left of the centre-front waist X.
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Front Facing"
        DrawText(dpP0, 129)
        'just to separate the pieces
        dpP0.X = 0
        dpP0.Y = 8
        SeparatePieces(129, dpP0)
        'draw the Back Facing
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' From here the back facing is identical to the back section of PantNoDartFacing.
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25

        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        LocateMid(dpP2, CrotchInt, BMidHip)
        BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
        BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
        Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        AddLineBP(BMidHip, CbWaistPt)
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(BSideWaist, DartPt1)      'left leg length (shorter)
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(BMidHip, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = -(gdBodyWidth - 1.5)
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        dpP0.X = -4
        dpP0.Y = 8
        SeparatePieces(139, dpP0)

    End Sub


    ''' <summary>
    ''' Hip-hugger facings: straight waist lines with no dart turning, front drawn here, back
    ''' delegated afterwards.
    ''' </summary>
    Friend Sub HipHuggerFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        'Draw pattern outline
        'Draw the Front Facing
        dpP0.X = 0
        ' A point on X = 0 at crotch height gives the centre-front direction; P0 is facing-width
        ' along it from the waist.
        dpP0.Y = CrotchPt.Y
        Locate(CfWaistPt, dpP0, udtSetting.FacingWidth, P0)
        AddLineBP(CfWaistPt, P0)
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, P1)
        ' P2 sits 0.25 above the side end P1 and serves as the middle point of the short side arc
        ' from the side waist.
        P2.X = P1.X
        P2.Y = P1.Y + 0.25
        AddArcBP(FSideWaist, P2, P1)
        AddLineBP(FSideWaist, CfWaistPt)
        AddLineBP(P0, P1)
        'grainline and notches on all pieces
        dpP0.X = P0.X - 4
        ' Label placed four units left of and half a unit above the centre-front bottom corner.
        dpP0.Y = P0.Y + 0.5
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
        'just to separate the pieces
        AddSeams(129, colFacingFront, True)
        ' Unlike the back, seam allowance above is added with no SeamAll test. Garment types 6 and
        ' 8 both use (0, 8). Any other type leaves dpP0 holding the label point, which then
        ' becomes the offset. HipHuggerFacingBack follows and draws the back.
        Select Case giGarmentType
            Case 6
                dpP0.X = 0
                dpP0.Y = 8
            Case 8
                dpP0.X = 0
                dpP0.Y = 8
        End Select
        SeparatePieces(129, dpP0)
        'Now for the back facing
        HipHuggerFacingBack()

    End Sub


    ''' <summary>
    ''' Back hip-hugger facing. It reloads the pant dimensions itself, so it gives the same result
    ''' whether called from HipHuggerFacing or on its own.
    ''' </summary>
    Friend Sub HipHuggerFacingBack()

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'back waist line

        dpP1.X = BCrotchPt.X + 0.25
        ' Same crotch construction as the pant backs: horizontal through BCrotchPt, vertical at
        ' -gdBodyWidth, then the mid-hip shortened to facing width from the back waist.
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        LocateMid(dpP2, CrotchInt, BMidHip)
        BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
        BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
        Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        AddLineBP(BMidHip, CbWaistPt)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        ' P1 is facing-width down the back side curve; dpP1 is then reused 0.25 above it as the
        ' side arc's middle point.
        LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, P1)
        dpP1.X = P1.X
        dpP1.Y = P1.Y + 0.25
        AddArcBP(BSideWaist, dpP1, P1)
        ' Straight back waist line, matching the straight front waist of HipHuggerFacing.
        AddLineBP(CbWaistPt, BSideWaist)
        AddLineBP(BMidHip, P1)
        'grainline and notches on all pieces
        dpP0.X = P0.X + 3
        ' P0 still holds (-gdBodyWidth, BSideHip.Y - 0.25) from the crotch setup, so the label X
        ' is -gdBodyWidth + 3, e.g. -4 for 7. Its Y is half the facing width above P1.
        dpP0.Y = P1.Y + udtSetting.FacingWidth / 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)
        'just to separate the pieces
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        ' Garment types 6 and 8 both use (-3, 8). Other types keep the label point as the offset.
        Select Case giGarmentType
            Case 6
                dpP0.X = -3
                dpP0.Y = 8
            Case 8
                dpP0.X = -3
                dpP0.Y = 8
        End Select
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Skirt facings: the closure text chooses the centre-front edge, the front dart is turned with
    ''' a positive angle, and the back with a negative one.
    ''' </summary>
    Friend Sub SkirtFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' For skirts FCwd and BCwd come straight from the dimensions instead of being derived from
        ' grain distances.
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
        ' Fills FExtension for the button and wrap closures below; BExtension is filled alongside
        ' it.
        WaistbandExtensions(FExtension, BExtension)
        ' Side waist moved 0.25 in X before the dart turning uses it as a radius.
        FSideWaist.X = FSideWaist.X + 0.25
        ' Yoked style overrides the front grain X and lowers both waist heights below FinLength;
        ' the changed CbWaistPt.Y stays in effect for the back piece.
        If udtStyleText.LStyle = "Yoked" Then
            FCwd = udtSetting.FDartPosition
            CfWaistPt.Y = udtSetting.FinLength - 0.125
            CbWaistPt.Y = udtSetting.FinLength - 0.25
        End If

        Select Case udtStyleText.LClosure        'skirt/pant closure
            Case "Button Front"
                ' Reduces to FExtension + 2 - SeamAll, e.g. 1.25 and 0.625 give 2.625. FWaist is
                ' shortened by the same amount and centre front moved to -FExtension before the
                ' edge line is drawn.
                FExtension = FExtension * 2 + 2 - FExtension - udtSetting.SeamAll
                FWaist = FWaist - FExtension
                CfWaistPt.X = (-FExtension)
                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(CfWaistPt, dpP1)
            Case "Wrap Front"
                ' Wrap overlap is twice the seam allowance, e.g. 1.25 for 0.625, taken off the
                ' waist length the same way.
                FExtension = udtSetting.SeamAll * 2
                FWaist = FWaist - FExtension
                CfWaistPt.X = (-FExtension)
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, CfWaistPt)
            Case "Front Zipper"
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, CfWaistPt)
            ' No listed closure: the centre front is a fold. Last must run right after DrawCF so
            ' glEHandle0 holds that line and SetMirrorLineXData tags it before any other entity is
            ' drawn.
            Case Else
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                DrawCF(dpP0, CfWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                'add same line for seam allowance
                If udtSetting.SeamAll > 0 Then
                    ' The fold line is carried through the allowance at both ends: waist 20,
                    ' allowance 0.625 and facing 2.5 give 20 to 20.625 and 17.5 to 16.875.
                    dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
                    dpP1.X = 0 : dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                    dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                    dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                End If
        End Select
        'end with right front waistline
        '2nd section (inside, facing, part)
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        ' Front skirt dart angle; halved for a single front dart, then used positive.
        If udtStyle.NumFTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(FSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        ' The skirt front lies on the negative X side, so the waist arc's middle point is at
        ' -FCwd.
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        'add the facing width
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        ' Middle point of the side arc, 0.125 short of the facing width.
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth - 0.125, P1)
        'use facing hem depth for the arc width
        AddArcBP(P0, P1, P3)
        ' Button and wrap fronts end the bottom arc at the moved centre front, with a middle point
        ' 0.5 beyond it. Other closures end at X = 0 with the middle at -FCwd.
        Select Case udtStyleText.LClosure
            Case "Button Front", "Wrap Front"
                dpP1.X = CfWaistPt.X - 0.5
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddArcBP(P3, dpP1, dpP0)
            Case Else
                dpP1.X = -FCwd
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddArcBP(P3, dpP1, dpP0)
        End Select
        'grainline and notches on all pieces
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If
        ' Label sits half a unit beyond the grain X on the negative side.
        dpP0.X = (-(FCwd + 0.5))
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
        'just to separate the pieces
        Select Case udtStyleText.LStyle
            ' Offset for SeparatePieces depends on style. Puzzle and Yoked use the finished
            ' length, and Tiered or Chevron move 12 instead of 8.
            Case "Puzzle"
                dpP0.X = 6
                dpP0.Y = udtSetting.FinLength
            Case "Yoked"
                dpP0.X = 0
                dpP0.Y = udtSetting.FinLength / 2
            Case "Tiered", "Chevron"
                dpP0.X = 0
                dpP0.Y = 12
            Case Else
                dpP0.X = 0
                dpP0.Y = 8

        End Select
        SeparatePieces(129, dpP0)

        'draw the Back Facing
        gActiveCAD.SetLayer(-1, 139)
        ' Back layer and colour set before the back dart points and geometry.
        gActiveCAD.SetColor(-1, colFacingBack)
        CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)
        'left back waistline (outside, back, pattern)
        BSideWaist.X = BSideWaist.X - 0.5
        'for back waistline remainder to lower left, back, waist corner
        dpP0.X = CbWaistPt.X
        ' dpP0 is the lower end of the centre-back edge, one facing width below the back waist.
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        ' Numeric closure code: 0 to 3 and 5 draw a tagged centre-back fold with allowance
        ' extensions, as the front fold does. Any other code draws a plain edge line.
        Select Case udtStyle.LClosure
            Case 0 To 3, 5
                'mark Back waistline when all pieces selected
                DrawCB(dpP0, CbWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    DrawCB(CbWaistPt, dpP1)
                    dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                    dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                End If
            Case Else
                'Right back waistline
                dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
        End Select
        ' The back angle is passed negated to LinePt, turning the back side points the opposite
        ' way from the front.
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(BSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        ' Back waist arc middle is at BCwd measured from the centre-back X rather than from zero.
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        'add the facing width
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        ' The back bottom edge is built in two parts: a straight run from centre back to the grain
        ' X, then an arc to P3 with a middle 0.25 beyond the grain X.
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = CbWaistPt.X + BCwd : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        dpP1.X = CbWaistPt.X + BCwd + 0.25 : dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(dpP0, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        Select Case udtStyleText.LStyle
            ' Back offsets mirror the front choices, with X shifted to 3 or -3.
            Case "Puzzle"
                dpP0.X = 3
                dpP0.Y = udtSetting.FinLength
            Case "Yoked"
                dpP0.X = -3
                dpP0.Y = udtSetting.FinLength / 2
            Case "Tiered", "Chevron"
                dpP0.X = (-3)
                dpP0.Y = 12
            Case Else
                dpP0.X = (-3)
                dpP0.Y = 8
        End Select
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Same construction as SkirtFacing, but the dart point is lowered to the yoke hemline first,
    ''' and closures are chosen by numeric code.
    ''' </summary>
    Friend Sub TieredSkirtFacing()

        ' Local hemline points filled by the yoke hemline helpers; only their Y values are used.
        Dim Cf, FHemDart, Cb, BHemDart As Point2d

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
        WaistbandExtensions(FExtension, BExtension)
        GetSkirtYokeFrontHemline(CfWaistPt, Cf, FHemDart)
        ' Dart point moved to the yoke hemline height before the angle is taken, so the angle is
        ' measured from there. Here the angle is used whole, with no halving for a single dart.
        DartPt1.Y = Cf.Y
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        FSideWaist.X = FSideWaist.X + 0.25
        If udtStyleText.LStyle = "Yoked" Then       'yoke skirt draw side seam on waistline
            FCwd = udtSetting.FDartPosition
            CfWaistPt.Y = udtSetting.FinLength - 0.125
            CbWaistPt.Y = udtSetting.FinLength - 0.25
        End If
        Select Case udtStyle.LClosure        'skirt/pant closure
            ' Codes 1 and 2 draw a centre-front fold line plus a rectangle FExtension wide and
            ' facing-width deep to its right: top, outer side and bottom edges.
            Case 1, 2
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                DrawCF(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)

            ' Code 3 gives a plain centre-front edge with no fold tag and no extension.
            Case 3
                'draw line for left front closure
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
            ' Other codes draw the tagged fold and its allowance extensions as in SkirtFacing.
            Case Else
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                DrawCF(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                'add same line for seam allowance
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
                    dpP1.X = 0 : dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                    dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                    dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                End If
        End Select
        'end with right front waistline

        '2nd section (inside, facing, part)
        LegLength = LINELENGTH(FSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)     'front waist arc
        AddArcBP(P0, dpP1, CfWaistPt)     'front waist arc
        'add the facing width
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth - 0.125, P1)
        'use facing hem depth for the arc width
        AddArcBP(P0, P1, P3)
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(P3, dpP1, dpP0)
        'grainline and notches on all pieces
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If
        dpP0.X = (-(FCwd + 0.5))
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
        'just to separate the pieces
        Select Case udtStyleText.LStyle
            Case "Yoked"
                dpP0.X = 0
                ' Yoked moves up or down by FinLength minus 15, e.g. FinLength 22 gives -7.
                dpP0.Y = -(udtSetting.FinLength - 15)
            Case "Tiered"
                dpP0.X = 0
                dpP0.Y = 12
            Case Else
                dpP0.X = 0
                dpP0.Y = 8
        End Select
        SeparatePieces(129, dpP0)

        'draw the Back Facing
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)
        ' The back dart point is likewise dropped to the back yoke hemline before the angle is
        ' measured, and the angle is negated below.
        GetSkirtYokeBackHemline(CbWaistPt, Cb, BHemDart)
        DartPt1.Y = Cb.Y
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        'left back waistline (outside, back, pattern)
        BSideWaist.X = BSideWaist.X - 0.5
        'for back waistline remainder to lower left, back, waist corner
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        Select Case udtStyle.LClosure
            Case 0 To 3, 5
                'mark Back waistline when all pieces selected
                DrawCB(dpP0, CbWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                'add same line for seam allowance
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    DrawCB(CbWaistPt, dpP1)
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                End If
            Case Else
                'Right back waistline
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
        End Select
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = CbWaistPt.X + BCwd : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        dpP1.X = CbWaistPt.X + BCwd + 0.25 : dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(dpP0, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If

        'just to separate the pieces
        Select Case udtStyleText.LStyle
            Case "Yoked"
                dpP0.X = (-3)
                dpP0.Y = -(udtSetting.FinLength - 15)
            Case "Tiered"
                dpP0.X = (-3)
                dpP0.Y = 12
            Case Else
                dpP0.X = (-3)
                dpP0.Y = 8
        End Select
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Yoke facings for skirts. The caller's dFacingWidth sets the facing depth, and the side edge
    ''' is then cut to the yoke depth.
    ''' </summary>
    Friend Sub YokeWaistlineFacing(ByVal dFacingWidth As Double)

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
        WaistbandExtensions(FExtension, BExtension)
        FSideWaist.X = FSideWaist.X + 0.25

        Select Case udtStyleText.LClosure
            ' Button and wrap closures draw the fold plus a rectangle from centre front out to
            ' FCwd, dFacingWidth deep.
            Case "Button Front", "Wrap Front"
                'draw line for left front closure
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - dFacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                DrawCF(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
                dpP1.X = FCwd : dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FCwd : dpP0.Y = CfWaistPt.Y
                dpP1.X = FCwd : dpP1.Y = CfWaistPt.Y - dFacingWidth
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = CfWaistPt.Y - dFacingWidth
                dpP1.X = FCwd : dpP1.Y = CfWaistPt.Y - dFacingWidth
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension + udtSetting.ButtonWidth / 2 : dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension + udtSetting.ButtonWidth / 2 : dpP1.Y = CfWaistPt.Y - dFacingWidth
            ' Fly and zipper closures give a plain front edge with no fold tag.
            Case "Front Zipper", "Zipper Fly", "Button Fly"
                'draw the facing width for the left front edge
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - dFacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
            Case Else
                'left front waistline
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - dFacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                DrawCF(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                'add same line for seam allowance
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
                    dpP1.X = 0 : dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                    dpP0.Y = CfWaistPt.Y - dFacingWidth
                    dpP1.Y = CfWaistPt.Y - dFacingWidth - udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                End If
        End Select
        'end with right front waistline

        '2nd section (inside, facing, part)
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        ' Halved for a single front dart.
        If udtStyle.NumFTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(FSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)     'front waist arc
        AddArcBP(P0, dpP1, CfWaistPt)   'front waist arc

        'add the facing width
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        ' P3 is replaced by the point LYokeDepth from the waist end P0 toward it, and P1 sits 0.25
        ' above as the arc's middle.
        Locate(P0, P3, udtSetting.LYokeDepth, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        'use facing hem depth for the arc width
        AddArcBP(P0, P3, P1)
        AddLineBP(P0, P3)
        ' Bottom arc from the side end back to X = 0 at facing depth, bowing through -FCwd.
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y - dFacingWidth
        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y - dFacingWidth
        AddArcBP(P3, dpP1, dpP0)

        'grainline and notches on all pieces
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If
        dpP0.X = (-(FCwd + 0.5))
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
        'just to separate the pieces
        dpP0.X = 0
        dpP0.Y = 8
        SeparatePieces(129, dpP0)

        'Now for the back facing
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)
        'left back waistline (outside, back, pattern)
        BSideWaist.X = BSideWaist.X - 0.5
        'for back waistline remainder to lower left, back, waist corner
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        ' Back closure codes 0 to 3 and 5 draw the tagged centre-back fold with allowance
        ' extensions; other codes draw a plain edge.
        Select Case udtStyle.LClosure
            Case 0 To 3, 5
                DrawCB(dpP0, CbWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    DrawCB(CbWaistPt, dpP1)
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y - dFacingWidth
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y - dFacingWidth - udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                End If
            Case Else
                'Right back waistline
                dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
        End Select
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(BSideWaist, DartPt1)                                                '  left leg length (shorter)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        ' The back side edge is cut to yoke depth the same way, and drawn as the straight line
        ' from P3 to P0.
        Locate(P0, P3, udtSetting.LYokeDepth, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        AddLineBP(P3, P0)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y - dFacingWidth
        ' Back bottom arc from centre back at facing depth, bowing through the grain X, to the
        ' side end.
        AddArcBP(dpP0, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        dpP0.X = (-3)
        dpP0.Y = 8
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Combined yoke and facing pieces for pants, front then back.
    ''' </summary>
    Friend Sub YokePantWaistlineFacing(ByVal dFacingWidth As Double)

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        'left front waistline (outside, front, pattern)
        'CfWaistPt.X here is the front dart side
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
        WaistbandExtensions(FExtension, BExtension)
        ' The grain points are taken from the dart position settings, the front one negated to put
        ' it on the negative X side.
        FCwd = -udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition
        ' The argument value is replaced by LYokeDepth, so the depth drawn always comes from the
        ' setting.
        dFacingWidth = udtSetting.LYokeDepth
        'draw the yoke width
        'the yoke is never closed
        dpP0.X = 0
        ' Centre-front edge runs straight from the waist down the yoke depth on X = 0.
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        'CfWaistPt.Y is closer to center front
        AddLineBP(dpP0, CfWaistPt)
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        If udtStyle.NumFTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(FSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        dpP1.X = FCwd
        dpP1.Y = CfWaistPt.Y
        ' Front waist arc measured to FWaist from CfWaistPt through the negative grain point.
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)     'front waist arc
        AddArcBP(P0, dpP1, CfWaistPt)   'front waist arc
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        ' The yoke bottom is fixed by gdFYokeLength measured from the centre-front bottom corner
        ' toward P3. P1 then sits 0.25 above the new P3 as the side arc's middle.
        Locate(dpP0, P3, gdFYokeLength, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        'use facing hem depth for the arc width
        AddArcBP(P0, P1, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        ' Straight yoke bottom back to the centre-front corner.
        AddLineBP(P3, dpP0)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If
        dpP0.X = FCwd + 0.5
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke and Front Facing"
        DrawText(dpP0, 129)
        'just to separate the pieces
        dpP0.X = 0
        dpP0.Y = 8
        SeparatePieces(129, dpP0)

        'Draw the pant back facing
        'Now for the back facing
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' Two back dart positions are computed, but only DartPt1, RDart1 and LDart1 are used
        ' below.
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        'left back waistline (outside, back, pattern)
        BSideWaist.X = BSideWaist.X - 0.5
        'for back waistline remainder to lower left, back, waist corner
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        ' Codes 3 and 5 draw the centre-back edge and its allowance extensions with DrawHemline.
        ' Others draw a plain line.
        Select Case udtStyle.LClosure
            Case 3, 5
                DrawHemline(dpP0, CbWaistPt)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    DrawHemline(CbWaistPt, dpP1)
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y - dFacingWidth
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y - dFacingWidth - udtSetting.SeamAll
                    DrawHemline(dpP0, dpP1)
                End If
            Case Else
                'Right back waistline
                dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
        End Select
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        ' The back yoke bottom length comes from gdBYokeLength, measured from the centre-back
        ' bottom corner.
        Locate(dpP0, P3, gdBYokeLength, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        ' Side arc runs from the yoke bottom up to the waist end, reverse order from the front.
        AddArcBP(P3, P1, P0)
        'draw line to waist dart
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        AddLineBP(dpP0, P3)
        'grainline and notches on all pieces
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Yoke and Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        dpP0.X = (-3)
        dpP0.Y = 8
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Back pant facing on its own, built exactly like the back section of PantFacing.
    ''' </summary>
    Friend Sub PantFacingBack()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        FCwd = FSideHip.X + FGrain
        BCwd = BSideHip.X - BGrain
        'Draw pattern outline
        'Draw the back Facing
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        LocateMid(dpP2, CrotchInt, BMidHip)
        BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
        BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
        Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        AddLineBP(BMidHip, CbWaistPt)
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(BSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        'add the facing width
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        'now draw the facing hemline arc
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(BMidHip, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = (-(gdBodyWidth - 1.5))
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        Select Case udtStyleText.LStyle
            ' Sailor style separates the back further, to -8 instead of -4.
            Case "Sailor"
                dpP0.X = (-8)
                dpP0.Y = 8
            Case Else
                dpP0.X = (-4)
                dpP0.Y = 8
        End Select
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Front facing with a centre seam point and different yoke lengths on left and right, plus a
    ''' plain back facing.
    ''' </summary>
    Friend Sub AsymmetricalYokeWaistlineFacing(ByVal dFacingWidth As Double, ByVal LYokeLength As Double, ByVal RYokeLength As Double)

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

        Dim P7, P8, P9 As Point2d
        ' Half the hip depth less the centre-front drop, e.g. 9 and 1 give 4.
        Dim Cf_y As Double = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
        FSideWaist.X = FSideWaist.X + 0.25
        ' P0 is centred on the front waist width and placed Cf_y + 4 below the waist (8 for the
        ' example above). P2 is the waist point directly above it.
        P0.X = CfWaistPt.X + FWaist / 2
        P0.Y = CfWaistPt.Y - Cf_y - 4
        P2.X = P0.X
        P2.Y = CfWaistPt.Y
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y
        ' Vertical centre line drawn from the waist down to P0.
        DrawCF(dpP0, P0)
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        If udtStyle.NumFTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(FSideWaist, DartPt1)
        ' Here the side points are turned in place, so FSideWaist and FSideHip themselves are
        ' overwritten.
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, FSideWaist)      'front waist point is dart point minus left leg length
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, FSideHip)
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        ' FSideWaist becomes the FWaist-length point on the waist arc. The arc is then drawn to P2
        ' with CfWaistPt as its middle point.
        LocatePtArc(CfWaistPt, dpP1, FSideWaist, FWaist, FSideWaist)     'front waist arc
        AddArcBP(FSideWaist, CfWaistPt, P2)     'front waist arc
        'add the facing width
        LocatePtArc(FSideWaist, P1, FSideHip, (dFacingWidth - 0.25), P1)
        ' P1, at facing width less 0.25, was computed from the turned hip point; FSideHip is
        ' overwritten only now because it is an input to both calls.
        LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth, FSideHip)
        ' The left side end is pulled to LYokeLength from the centre point P0, and P1 becomes the
        ' arc's middle 0.25 above it.
        Locate(P0, FSideHip, LYokeLength, FSideHip)         'cf yoke dimension
        P1.X = FSideHip.X
        P1.Y = FSideHip.Y + 0.25
        'use facing hem depth for the arc width
        AddArcBP(FSideWaist, P1, FSideHip)
        ' Mirror copies across X = 0 for the other half; P8 is then moved to RYokeLength from P0,
        ' so left and right yoke bottoms can differ, e.g. 6 and 8.
        P7.X = -FSideWaist.X : P7.Y = FSideWaist.Y
        P8.X = -FSideHip.X : P8.Y = FSideHip.Y
        P9.X = -P1.X : P9.Y = P1.Y
        AddLineBP(FSideHip, P0)
        dpP1.X = P2.X + 0.25 : dpP1.Y = CfWaistPt.Y
        ' The mirrored waist arc runs from the mirrored side waist to P2, with a middle point 0.25
        ' past P2.
        AddArcBP(P7, dpP1, P2)
        Locate(P0, P8, RYokeLength, P8)         'cf yoke dimension
        P9.X = P8.X : P9.Y = P8.Y + 0.25
        AddArcBP(P7, P9, P8)
        AddLineBP(P8, P0)
        'grainline and notches on all pieces
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If
        dpP0.X = (-(FCwd + 0.5))
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
        'just to separate the pieces
        dpP0.X = 0
        dpP0.Y = 8
        SeparatePieces(129, dpP0)

        'Now for the back facing
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)
        'left back waistline (outside, back, pattern)
        BSideWaist.X = BSideWaist.X - 0.5
        'for back waistline remainder to lower left, back, waist corner
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y
        ' The back has no closure choice here; its centre-back edge is always a plain line.
        AddLineBP(dpP0, dpP1)
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then DartAngle = DartAngle / 2
        LegLength = LINELENGTH(BSideWaist, DartPt1)      '  left leg length (shorter)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        'add the facing width
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        'this is a straight separated closure
        AddLineBP(P3, P0)
        ' Back bottom arc from centre back at facing depth, through the grain X, to the side end
        ' P3.
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y - dFacingWidth
        AddArcBP(dpP0, dpP1, P3)
        'grainline and notches on all pieces
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        'seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        'just to separate the pieces
        dpP0.X = (-3)
        dpP0.Y = 8
        SeparatePieces(139, dpP0)

    End Sub

End Module
