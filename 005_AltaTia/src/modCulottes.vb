' Drafts culotte and skort pattern pieces on the active CAD drawing: darted, box pleat and elastic
' culotte fronts and backs, plus a skort front side panel. Each routine first refills the shared
' module fields from GetCulottePantDimensions or GetPantDimensions. It then derives its crotch,
' hem, side and dart points, adds lines and arcs on its own layer and colour, and stores measured
' lengths such as waist, side seam, crotch and hem in gd globals. Each back routine sizes its side
' seam from gdFSideseamLength, which the front routines set, so a front must be drafted before its
' back. The three culotte fronts report errors through GeneralError, while the backs and the skort
' panel let exceptions reach their caller.
Imports System.Reflection

Module modCulottes
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last in SkortFrontPanel.
    ''' </summary>
    Dim bReturnVal As Boolean = False

#Region "Module Variables"
    ''' <summary>
    ''' Points and sizes shared by every routine below. Most are refilled by the dimension call at
    ''' the start of each routine, so values left by an earlier routine are overwritten. The box
    ''' pleat back also moves CbWaistPt, CenterHem and BCrotchPt in place after that call.
    ''' </summary>
    Dim FCrotchPt As Point2d
    Dim InseamAtKnee, SsAtKnee As Point2d
    Dim FMidCrotch, BMidCrotch As Point2d
    Dim InseamDiff As Double
    Dim FMidHip, BMidHip As Point2d
    Dim CenterWaist As Point2d
    Dim FSideHip, BSideHip As Point2d
    Dim BSideWaist As Point2d
    Dim CfWaistPt As Point2d
    Dim Ss, Inseam As Point2d
    Dim BCrotchPt As Point2d
    ''' <summary>
    ''' Scratch points reused for nearly every line, arc, marking and text position. A value is only
    ''' good until the next assignment, so reordering steps can hand a stale point to a draw call.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim MidCrotch, MidHip, CrotchInt As Point2d
    Dim ArcLength As Double
    Dim CenterHem, FSideHem, BSideHem As Point2d
    Dim SideHip As Point2d
    Dim Int1, Int2 As Point2d
    Dim FHip, BHip As Double
    Dim FWaist, BWaist As Double
    Dim SDart As Double
    Dim FCwd, BCwd As Double
    Dim Sideseam As Double
    Dim CFront, CBack As Double
    Dim Crotch As Double
    Dim FGrain, BGrain As Double
    Dim FHem, BHem As Double
    Dim FDart, BDart As Double
    Dim FCrotchExt, BCrotchExt As Double
    Dim CbWaistPt As Point2d
    Dim CbDart As Double
    Dim CbWaist As Point2d
    Dim FSideWaist As Point2d
    Dim dAngle As Double


    'Darted
    Dim RDart1, RDart2, RDart3, LDart1, LDart2, LDart3 As Point2d
    ''' <summary>
    ''' DartPt1 is the pivot the side waist is turned about. The elastic routines set it directly
    ''' from the dart position settings instead of computing a dart.
    ''' </summary>
    Dim DartPt1, DartPt2, DartPt3, MidDart1, MidDart2, DartPoint As Point2d
    ''' <summary>
    ''' LegLength is a scratch distance reused for rotation radii, side lengths and crotch arc
    ''' lengths.
    ''' </summary>
    Dim DartAngle, LegLength, SideLength As Double
    Dim P0, P1, P2 As Point2d

    Dim BDartAngle2 As Double

    'Elastic
    Dim Distance As Double
    ''' <summary>
    ''' Crotch point used by the darted and box pleat fronts; the elastic routines pass FCrotchPt in
    ''' its place.
    ''' </summary>
    Dim CrotchPt As Point2d
    Dim BInseamLen As Double
#End Region

#Region "Dart Culottes"

    ''' <summary>
    ''' Drafts the darted culotte front on layer 108. It fetches the base dimensions and one front
    ''' dart, then turns the side waist and side seam outward by the flare angle about the dart
    ''' point. After drawing waist, side, crotch and hem, it sets gdFWaistLength, gdFSideseamLength,
    ''' gdFCrotchLength, gdFHemline and, when the leg is long enough, gdFKneeWidth. The back routine
    ''' later reads gdFSideseamLength.
    ''' </summary>
    Friend Sub DartedCulottes()

        Try
            ' Layer 108 and colLFront are the same layer and colour later passed to AddSeams and
            ' DrawStyleText for this piece.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' Refills waist, side, hip and crotch points, waist and hem sizes, grain offsets and
            ' crotch extensions; every later step builds on these.
            GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                    CrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                                   FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' Gives the dart legs RDart1 and LDart1 and their point DartPt1, which also serves as
            ' the pivot for the flare rotation.
            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

            ' Crotch is the full crotch depth with ease. For example, depth 10 plus ease 0.5 gives
            ' 10.5, so the mid hip sits 5.25 below the waist before the FCrotchHeight adjustment.
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            CenterHem.x = CrotchPt.x
            CenterHem.y = 0

            ' FMidHip.x comes from FCrotchWidth alone, so it is measured from x = 0, the line the
            ' front waist starts on below.
            FMidHip.x = udtSetting.FCrotchWidth
            FMidHip.y = CfWaistPt.y - (Crotch / 2) + udtSetting.FCrotchHeight

            gdFWaistLength = FWaist

            dpP0.x = 0.0
            dpP0.y = CfWaistPt.y
            dpP1.x = 0.0
            dpP1.y = 0.0
            ' Turns the PantFlare setting into the angle used by every LinePt call below, taking
            ' the vertical from waist level down to y = 0 as its reference.
            DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)  'Angle of waist dartrotate 

            ' InseamDiff is the center line length from the provisional hem at y = 0 to the crotch
            ' point. CenterHem is moved toward the crotch point by the excess over the finished
            ' length: a 14 long line with a finished length of 12 moves it 2.
            InseamDiff = LINELENGTH(CenterHem, CrotchPt)
            Locate(CenterHem, CrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            ' The waist line runs from x = 0 at waist level to the right dart leg.
            dpP0.x = 0.0
            dpP0.y = CfWaistPt.y

            '****************************************************************
            AddLineBP(dpP0, RDart1)

            '***************************************************************


            DrawDartLeg(RDart1, DartPt1)
            DrawDartLeg(LDart1, DartPt1)

            ' The side waist keeps its distance from the dart point but is turned by -DartAngle,
            ' swinging the side outward. The back uses +DartAngle, so the two pieces mirror.
            LegLength = LINELENGTH(FSideWaist, DartPt1)   ' Create FrontDart FSideWaist
            LinePt(DartPt1, FSideWaist, LegLength, -DartAngle, FSideWaist)

            ' This waist segment is drawn after the rotation, so it reaches the turned side waist
            ' and not the point from the dimension call.
            AddLineBP(LDart1, FSideWaist)



            dpP0.x = FSideWaist.x    'make line  sideseam from side waist to side hem parallel
            dpP0.y = CenterHem.y

            ' The side hem comes from turning the vertical drop from the side waist to hem level
            ' by the same angle, so the side seam follows the flare of the waist.
            LegLength = LINELENGTH(FSideWaist, dpP0)
            LinePt(FSideWaist, dpP0, LegLength, -DartAngle, FSideHem)

            'draw front side sheet side hip or to hem
            AddLineBP(FSideWaist, FSideHip)
            AddLineBP(FSideHip, FSideHem)

            ' Side length is waist-to-hip plus hip-to-hem, matching the two drawn segments. The
            ' back routines position their side waist with this value, so it must be set before a
            ' back is drafted.
            gdFSideseamLength = LINELENGTH(FSideHip, FSideHem) + LINELENGTH(FSideWaist, FSideHip)   'side length

            'side hip marking
            FilledRectangleMarking(FSideHip)

            'grainline
            dpP0.x = FSideHip.x / 2
            ' The grainline sits halfway between x = 0 and the side hip, kept 2 units inside the
            ' waist level and the hem level.
            dpP0.y = CfWaistPt.y - 2.0#
            dpP1.x = FSideHip.x / 2
            dpP1.y = CenterHem.y + 2.0#
            DrawGrainline(dpP0, dpP1)

            'crotch
            dpP1.x = FMidHip.x
            ' The control point 0.25 below FMidHip gives the crotch curve its bow. The arc length
            ' is kept in LegLength for the crotch total.
            dpP1.y = FMidHip.y - 0.25
            AddArcBP(FMidHip, dpP1, CrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, CrotchPt)

            ' With a front zipper, the center front above the mid hip is drawn as a marking and
            ' the cut line is skipped. Any other closure falls through to the plain line. The
            ' crotch length below counts this segment either way.
            Select Case udtStyle.LClosure
                Case LClosureCode.cFrontZipper
                    DrawMarkings(CfWaistPt, FMidHip) 'slide forward
                    GoTo SkipFZClosureFr
                Case Else
            End Select

            AddLineBP(CfWaistPt, FMidHip)
SkipFZClosureFr:
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            '********************************************************************************
            AddLineBP(CenterHem, CrotchPt)


            'length of center hem line
            dpP1.x = CenterHem.x - 1
            ' A control point 1 unit left of the center hem, at the same height, curves the
            ' hemline where it leaves the center line.
            dpP1.y = CenterHem.y
            DrawHemlineCurve(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)  'length of front hemline

            '********************************************************************************
            LocateMid(RDart1, LDart1, MidDart1)  'sets mid control point
            TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)  'sets control point

            ' The knee line is drawn only when the finished length reaches past the knee. With
            ' knee depth 22 and crotch depth 10 the threshold is 12, so a finished length of 14
            ' draws it. A length of 11 does not, and gdFKneeWidth keeps its old value.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

                ' The knee line spans the hem width around the side hip plus the grain offset,
                ' widened by KneeCir on each side. It sits at knee depth below the side waist,
                ' raised by SsDrop.
                dpP0.x = FSideHip.x + FGrain - (FHem / 2) - udtSetting.KneeCir
                dpP0.y = FSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop

                dpP1.x = FSideHip.x + FGrain + (FHem / 2) + udtSetting.KneeCir
                dpP1.y = FSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, dpP1)

                gdFKneeWidth = LINELENGTH(dpP0, dpP1)
            End If

            If udtStyle.LClosure = LClosureCode.cFrontZipper Then
                ' The cut-on fly follows the center front between waist and mid hip, the segment
                ' drawn as a marking above.
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                ' The flared hemline and seam allowances are added only when a seam allowance is
                ' set. AddSeams gets the same layer and colour as the piece.
                DrawPantFlaredFrontHemline(FSideHip, FSideHem, CenterHem)
                AddSeams(108, colLFront, True)
            End If

            ' Style text goes 4 units left of x = 0 and 4 below the waist.
            dpP0.x = -4.0#
            dpP0.y = CfWaistPt.y - 4.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception

            Dim currentMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Drafts the matching darted back on layer 112, mirroring the front. The side waist and side
    ''' seam turn by +DartAngle about the back dart point. The side waist is then moved along the
    ''' side line to the front side seam length, so the two side seams are equal. Fills
    ''' gdBWaistLength, gdBHemline, gdBCrotchLength and, when long enough, gdBKneeWidth, then shifts
    ''' the piece sideways.
    ''' </summary>
    Friend Sub DartedCulottesBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                CrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                                FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        ' Back dart legs and point. The waist line starts from LDart1 at center back and RDart1
        ' meets the side waist, the reverse of the front.
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase


        ' The back mid hip is offset from the center back waist by BCrotchWidth and uses the same
        ' half-crotch-depth rule as the front.
        BMidHip.x = CbWaistPt.x + udtSetting.BCrotchWidth
        BMidHip.y = CbWaistPt.y - (Crotch / 2) + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist

        ' The angle uses the front waist height, so front and back share one flare angle.
        dpP0.x = 0.0
        dpP0.y = CfWaistPt.y
        dpP1.x = 0.0
        dpP1.y = 0.0
        DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        ' The back center hem starts BCrotchExt left of center back at y = 0. It is then moved to
        ' the finished length along the line to the back crotch point.
        CenterHem.x = CbWaistPt.x - BCrotchExt    'set base line
        CenterHem.y = 0.0

        'lower pattern
        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)


        '****************************************************************
        AddLineBP(CbWaistPt, LDart1)

        '***************************************************************


        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        LegLength = LINELENGTH(BSideWaist, DartPt1)    'make line  sideseam from side waist to side hem parallel
        ' The positive angle turns the back side waist the opposite way to the front.
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, BSideWaist)


        dpP0.x = BSideWaist.x
        dpP0.y = CenterHem.y

        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, DartAngle, BSideHem)

        'Locate side waist
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)

        'draw back side sheet side hip or to hem
        AddLineBP(BSideWaist, BSideHip)
        AddLineBP(BSideHip, BSideHem)
        ' Drawn only after the side waist has been relocated, so the waist reaches the final side
        ' point.
        AddLineBP(RDart1, BSideWaist)

        ''Side hip marking
        RectangleMarking(BSideHip)
        '******************************************************

        'Center back
        AddLineBP(CenterHem, BCrotchPt)


        'length of center hem line
        dpP1.x = CenterHem.x + 0.25
        ' The back hem control point is 0.25 right of the center hem, a flatter start than the
        ' front's 1 unit.
        dpP1.y = CenterHem.y
        DrawHemlineCurve(CenterHem, dpP1, BSideHem)  ' Form hemline BCrotchLength
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)


        'crotch
        AddLineBP(BMidHip, CbWaistPt)

        ' The straight center back length is measured here and added to the arc length for
        ' gdBCrotchLength.
        LegLength = LINELENGTH(BMidHip, CbWaistPt)
        dpP1.x = BMidHip.x
        dpP1.y = BMidHip.y - 0.25#
        AddArcBP(BCrotchPt, dpP1, BMidHip)
        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        ' The grainline runs 2 units right of center back, inset 2 from the hem and waist levels.
        dpP0.x = CbWaistPt.x + 2.0#
        dpP0.y = CenterHem.y + 2.0#
        dpP1.x = CbWaistPt.x + 2.0#
        dpP1.y = CbWaistPt.y - 2.0#
        DrawGrainline(dpP0, dpP1)

        '************************************************
        LocateMid(LDart1, RDart1, MidDart1)  'sets mid control point
        TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)   'sets control point
        '***********************************************

        ' Knee Line
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

            ' The knee line is centred on the side hip less the back grain offset, the mirror of
            ' the front's plus.
            dpP0.x = BSideHip.x - BGrain - (BHem / 2) - udtSetting.KneeCir
            dpP0.y = BSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop

            dpP1.x = BSideHip.x - BGrain + (BHem / 2) + udtSetting.KneeCir
            dpP1.y = BSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawKneeline(dpP0, dpP1)
            gdBKneeWidth = LINELENGTH(dpP0, dpP1)

        End If

        ' seams
        If udtSetting.SeamAll > 0 Then
            ' The back hemline and seam allowances follow the same seam allowance rule as the
            ' front.
            DrawPantFlaredBackHemline(BSideHip, BSideHem, CenterHem)
            AddSeams(112, colLBack, True)
        End If

        ''Draw Text
        dpP0.x = CbWaistPt.x + 2.0#
        dpP0.y = CbWaistPt.y - 4.0#
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        ' The separation offset grows with the flare: a flare of 2 gives -9 on x.
        dpP0.x = -((4.5) * udtSetting.PantFlare)
        dpP0.y = 0.0
        SeparatePieces(112, dpP0)

     End Sub
#End Region

#Region "Box Pleat Culottes"

    ''' <summary>
    ''' Drafts the box pleat culotte front. It uses the same construction as the darted front, but
    ''' the center front, mid hip and crotch point are shifted 5 units right. The band between x = 0
    ''' and x = 5 carries a pleat centre line at x = 0 and a fold line at x = 5. It stores the same
    ''' front globals, with the crotch measured from the shifted center front.
    ''' </summary>
    Friend Sub BoxPleatCulotteFront()

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                        CrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                                        FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            ' Mid hip and crotch point both move 5 right, so the crotch curve keeps its shape but
            ' starts from the shifted center front.
            FMidHip.x = CfWaistPt.x + 5 + udtSetting.FCrotchWidth
            FMidHip.y = CfWaistPt.y - (Crotch / 2) + udtSetting.FCrotchHeight

            CrotchPt.x = CrotchPt.x + 5

            CenterHem.x = CrotchPt.x
            CenterHem.y = 0.0

            gdFWaistLength = FWaist  'store garment waist on frontpiece

            dpP0.x = 0.0
            dpP0.y = CfWaistPt.y
            dpP1.x = 0.0
            dpP1.y = 0.0
            DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)  'Angle of waist darts

            CenterHem.x = CrotchPt.x
            CenterHem.y = 0.0

            'lower pattern - Adjust side length
            InseamDiff = LINELENGTH(CenterHem, CrotchPt)
            Locate(CenterHem, CrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            ' The waist begins at x = 5, on the fold line, rather than at 0.
            dpP0.x = 5.0
            dpP0.y = CfWaistPt.y

            AddLineBP(dpP0, RDart1)

            DrawDartLeg(RDart1, DartPt1)
            DrawDartLeg(LDart1, DartPt1)

            LegLength = LINELENGTH(FSideWaist, DartPt1)   ' Create FrontDart FSideWaist
            LinePt(DartPt1, FSideWaist, LegLength, -DartAngle, FSideWaist)

            AddLineBP(LDart1, FSideWaist)

            dpP0.x = FSideWaist.x    'make line  sideseam from side waist to side hem parallel
            dpP0.y = CenterHem.y

            LegLength = LINELENGTH(FSideWaist, dpP0)
            LinePt(FSideWaist, dpP0, LegLength, -DartAngle, FSideHem)

            'draw front side sheet side hip or to hem
            AddLineBP(FSideWaist, FSideHip)
            AddLineBP(FSideHip, FSideHem)

            gdFSideseamLength = LINELENGTH(FSideHip, FSideHem) + LINELENGTH(FSideWaist, FSideHip)   'side length

            'side hip marking
            FilledRectangleMarking(FSideHip)

            '***********************************************************************************************
            'crotch 
            AddLineBP(CenterHem, CrotchPt)

            dpP1.x = CenterHem.x - 1  'length of center hem line
            dpP1.y = CenterHem.y
            DrawHemlineCurve(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)  'length of front hemline

            'Draw Solid Pleat
            dpP0.x = 0.0
            ' Pleat centre at x = 0: a center-line mark from the waist down 4.5, then a dashed
            ' mark to the hem, with a filled circle where they meet.
            dpP0.y = CfWaistPt.y
            dpP1.x = 0.0
            dpP1.y = CfWaistPt.y - 4.5
            DrawMarkings(dpP0, dpP1)

            ' Fetches the entity just drawn so SetLineType restyles that marking. Each fetch
            ' follows its marking directly.
            gActiveCAD.Last(glEHandle0)
            SetLineType(LineTypes.cLTCenterLine)

            dpP0.x = 0.0
            dpP0.y = CfWaistPt.y - 4.5
            dpP1.x = 0.0
            dpP1.y = CenterHem.y
            DrawMarkings(dpP0, dpP1)

            gActiveCAD.Last(glEHandle0)
            SetLineType(LineTypes.cLTDashed)

            'fold line
            dpP0.x = 5.0
            dpP0.y = CfWaistPt.y - (Crotch / 2)
            dpP1.x = 5.0
            dpP1.y = CenterHem.y
            DrawMarkings(dpP0, dpP1)

            gActiveCAD.Last(glEHandle0)
            SetLineType(LineTypes.cLTFold)

            'center circle marking
            dpP1.x = 0.0
            dpP1.y = CfWaistPt.y - 4.5
            FilledCircleMarking(dpP1)


            '********************************************************************************
            'crotch
            dpP1.x = FMidHip.x
            dpP1.y = FMidHip.y - 0.25
            AddArcBP(FMidHip, dpP1, CrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, CrotchPt)

            ' Rebuilds the shifted center front segment. Its lower end equals FMidHip, so the
            ' segment meets the crotch arc drawn just above.
            dpP0.x = CfWaistPt.x + 5
            dpP0.y = CfWaistPt.y
            dpP1.x = CfWaistPt.x + 5 + udtSetting.FCrotchWidth
            dpP1.y = CfWaistPt.y - (Crotch / 2) + udtSetting.FCrotchHeight

            Select Case udtStyle.LClosure
                Case LClosureCode.cFrontZipper
                    DrawMarkings(dpP0, dpP1) 'slide forward
                    GoTo skipfrzip
                Case Else
            End Select

            AddLineBP(dpP0, dpP1)
skipfrzip:
            gdFCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            dpP0.x = FSideHip.x / 2
            dpP0.y = CfWaistPt.y - 2.0#
            dpP1.x = FSideHip.x / 2
            dpP1.y = CenterHem.y + 2.0#
            DrawGrainline(dpP0, dpP1)

            '********************************************************************************
            LocateMid(RDart1, LDart1, MidDart1)  'sets mid control point
            TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)  'sets control point

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

                dpP0.x = FSideHip.x + FGrain - (FHem / 2) - udtSetting.KneeCir
                dpP0.y = FSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop

                dpP1.x = FSideHip.x + FGrain + (FHem / 2) + udtSetting.KneeCir
                dpP1.y = FSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, dpP1)

                gdFKneeWidth = LINELENGTH(dpP0, dpP1)

            End If

            ' The shifted segment is rebuilt here because the knee line code overwrote dpP0 and
            ' dpP1.
            dpP0.x = CfWaistPt.x + 5
            dpP0.y = CfWaistPt.y
            dpP1.x = CfWaistPt.x + 5 + udtSetting.FCrotchWidth
            dpP1.y = CfWaistPt.y - (Crotch / 2) + udtSetting.FCrotchHeight
            If udtStyle.LClosure = LClosureCode.cFrontZipper Then
                CutOnFlyFront(dpP0, dpP1)
            End If

            If udtSetting.SeamAll > 0 Then
                DrawPantFlaredFrontHemline(FSideHip, FSideHem, CenterHem)

                AddSeams(108, colLFront, True)
            End If

            dpP0.x = -4.0#
            dpP0.y = CfWaistPt.y - 4.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception

            Dim currentMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)

        End Try

    End Sub

    Friend Sub BoxPleatCulottesBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                    CrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                                    FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        ' The -5 matches the shift applied to CbWaistPt below. With CbWaistPt.x = 20 and width 3,
        ' BMidHip.x is 18, the same x later computed as the moved 15 plus 3.
        BMidHip.x = CbWaistPt.x - 5 + udtSetting.BCrotchWidth
        BMidHip.y = CbWaistPt.y - (Crotch / 2) + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist

        dpP0.x = 0.0
        dpP0.y = CfWaistPt.y
        dpP1.x = 0.0
        dpP1.y = 0.0
        DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)     'Angle of waist dart

        ' Pleat centre mark from the original center back waist down 4.5, with a filled circle at
        ' its lower end.
        dpP0.x = CbWaistPt.x
        dpP0.y = CbWaistPt.y - 4.5
        DrawMarkings(CbWaistPt, dpP0)

        gActiveCAD.Last(glEHandle0)
        SetLineType(LineTypes.cLTCenterLine)

        FilledCircleMarking(dpP0)

        ' A first hem level is found here to end the dashed pleat marking; the hem point is
        ' rebuilt after the shift.
        CenterHem.x = CbWaistPt.x - BCrotchExt
        CenterHem.y = 0.0
        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        dpP0.x = CbWaistPt.x
        dpP0.y = CbWaistPt.y - 4.5
        dpP1.x = CbWaistPt.x
        dpP1.y = CenterHem.y
        DrawMarkings(dpP0, dpP1)

        gActiveCAD.Last(glEHandle0)
        SetLineType(LineTypes.cLTDashed)

        'fold line
        dpP0.x = CbWaistPt.x - 5
        dpP0.y = CbWaistPt.y - (Crotch / 2)
        dpP1.x = CbWaistPt.x - 5
        dpP1.y = CenterHem.y
        DrawMarkings(dpP0, dpP1)

        gActiveCAD.Last(glEHandle0)
        SetLineType(LineTypes.cLTFold)

        CenterHem.x = CbWaistPt.x - BCrotchExt    'set base line

        CenterHem.y = 0.0

        'fold line
        CbWaistPt.x = CbWaistPt.x - 5
        CenterHem.x = CenterHem.x - 5
        BCrotchPt.x = BCrotchPt.x - 5

        'lower pattern
        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        ' Same finished length adjustment as before, now along the moved center line.
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        dpP0.x = CbWaistPt.x
        dpP0.y = CbWaistPt.y

        AddLineBP(CbWaistPt, LDart1)

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        LegLength = LINELENGTH(BSideWaist, DartPt1)    'make line  sideseam from side waist to side hem parallel
        ' Same mirrored rotation as the darted back, about the back dart point.
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, BSideWaist)

        dpP0.x = BSideWaist.x
        dpP0.y = CenterHem.y

        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, DartAngle, BSideHem)

        'Locate side waist
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)

        'draw back side sheet side hip or to hem
        AddLineBP(BSideWaist, BSideHip)
        AddLineBP(BSideHip, BSideHem)
        AddLineBP(RDart1, BSideWaist)

        'Side hip marking
        RectangleMarking(BSideHip)

        'Center back
        AddLineBP(CenterHem, BCrotchPt)


        'length of center hem line
        dpP1.x = CenterHem.x + 0.25
        dpP1.y = CenterHem.y
        DrawHemlineCurve(CenterHem, dpP1, BSideHem)   ' Form hemline BCrotchLength

        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)

        'crotch curve
        dpP0.x = CbWaistPt.x + udtSetting.BCrotchWidth
        dpP0.y = CbWaistPt.y - (Crotch / 2) + udtSetting.BCrotchHeight
        AddLineBP(dpP0, CbWaistPt)

        LegLength = LINELENGTH(dpP0, CbWaistPt)

        dpP1.x = CbWaistPt.x + udtSetting.BCrotchWidth
        ' The arc control point sits 0.25 below that shared end.
        dpP1.y = CbWaistPt.y - (Crotch / 2) - 0.25 + udtSetting.BCrotchHeight
        AddArcBP(BCrotchPt, dpP1, BMidHip)

        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        ' The grainline is placed 10 right of the moved center back, beyond the fold marking at
        ' +5.
        dpP0.x = CbWaistPt.x + 10.0#
        dpP0.y = CenterHem.y + 2.0#
        dpP1.x = CbWaistPt.x + 10.0#
        dpP1.y = CbWaistPt.y - 2.0#
        DrawGrainline(dpP0, dpP1)

        '************************************************
        LocateMid(LDart1, RDart1, MidDart1)  'sets mid control point
        TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)   'sets control point

        'kneeline

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

            dpP0.x = BSideHip.x - BGrain - (BHem / 2) - udtSetting.KneeCir
            dpP0.y = BSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop

            dpP1.x = BSideHip.x - BGrain + (BHem / 2) + udtSetting.KneeCir
            dpP1.y = BSideWaist.y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawKneeline(dpP0, dpP1)

            gdBKneeWidth = LINELENGTH(dpP0, dpP1)

        End If

        ' seams
        If udtSetting.SeamAll > 0 Then
            DrawPantFlaredBackHemline(BSideHip, BSideHem, CenterHem)
            ' Add Seams
            AddSeams(112, colLBack, True)
        End If

        'Draw Text
        dpP0.x = CbWaistPt.x + 2.0#
        dpP0.y = CbWaistPt.y - 4.0#
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        ' Same flare-based separation offset as the darted back.
        dpP0.x = -((4.5) * udtSetting.PantFlare)
        dpP0.y = 0.0
        SeparatePieces(112, dpP0)


    End Sub
#End Region

#Region "Elastic Culottes"

    ''' <summary>
    ''' Drafts the elastic culotte front without a sewn dart. The side waist and side seam are
    ''' turned about a pivot at x = -FDartPosition, and the side hip is placed HipDepth down the
    ''' turned side seam. The waist is then drawn as a casing or a plain line by waist style. Knee
    ''' points come from GetFrontKneeLine rather than the grain and hem formula. Side button, side
    ''' placket and front zipper details are added at the end.
    ''' </summary>
    Friend Sub ElasticCulottesFront()

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                    FcrotchPt, BcrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                                    FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' Fills the knee-level side seam and inseam points used for the knee line below.
            GetFrontKneeLine(FSideWaist, FSideHip, FcrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)


            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            CenterHem.x = FCrotchPt.x

            CenterHem.y = 0.0
            FMidHip.x = udtSetting.FCrotchWidth
            FMidHip.y = CfWaistPt.y - (Crotch / 2) + udtSetting.FCrotchHeight

            gdFWaistLength = FWaist  'store garment waist

            dpP0.x = 0.0
            dpP0.y = CfWaistPt.y
            dpP1.x = 0.0
            dpP1.y = 0.0
            DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)  'Angle of waist dartrotate 


            'lower pattern
            InseamDiff = LINELENGTH(CenterHem, FCrotchPt)
            Locate(CenterHem, FCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            'Dart center for Casings
            DartPt1.x = -udtSetting.FDartPosition   '  Dart elastic location
            DartPt1.y = CfWaistPt.y

            ' Create FrontDart FSideWaist
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            LinePt(DartPt1, FSideWaist, LegLength, -DartAngle, FSideWaist)

            dpP0.x = FSideWaist.x
            dpP0.y = CenterHem.y
            LegLength = LINELENGTH(FSideWaist, dpP0)
            LinePt(FSideWaist, dpP0, LegLength, -DartAngle, FSideHem)
            ' The side hip is placed HipDepth down the turned side seam, replacing the value from
            ' the dimension call so the hip marking follows the flare.
            Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)

            'Side Waist
            Select Case udtStyle.LWaist
                Case LWaistCode.cCasing, LWaistCode.cButtonFlyCasing, LWaistCode.cElasticCasing, LWaistCode.cPleated
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case LWaistCode.cPants, LWaistCode.cTwastyPants, LWaistCode.cFoldedOverElastic, LWaistCode.cPulledUp
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            'side hip marking
            Select Case udtStyle.LClosure
                Case LClosureCode.cSideButton
                    DrawMarkings(FSideWaist, FSideHip)
                    AddLineBP(FSideHip, FSideHem)
                Case Else
                    AddLineBP(FSideWaist, FSideHem)
            End Select

            gdFSideseamLength = LINELENGTH(FSideWaist, FSideHem)
            FilledRectangleMarking(FSideHip)

            'grainline
            dpP0.x = FSideHip.x / 2
            dpP0.y = CfWaistPt.y - 2.0#
            dpP1.x = FSideHip.x / 2
            dpP1.y = CenterHem.y + 2.0#
            DrawGrainline(dpP0, dpP1)

            'crotch
            dpP1.x = FMidHip.x
            dpP1.y = FMidHip.y - 0.25
            AddArcBP(FMidHip, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, FCrotchPt)

            ' The front zipper again turns the center front above the mid hip into a marking, with
            ' its length still counted.
            Select Case udtStyle.LClosure
                Case LClosureCode.cFrontZipper
                    DrawMarkings(CfWaistPt, FMidHip)
                    GoTo skipFZ3
                Case Else
            End Select
            AddLineBP(CfWaistPt, FMidHip)
skipFZ3:
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            AddLineBP(CenterHem, FCrotchPt)

            'length of center hem line
            dpP1.x = CenterHem.x - 1
            dpP1.y = CenterHem.y
            ' The hem is a plain arc here, with its control point 1 unit in from the center hem.
            AddArcBP(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)  'length of front hemline

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

                ' Uses the knee points from GetFrontKneeLine, under the same finished length
                ' threshold as the other fronts.
                DrawKneeline(SsAtKnee, InseamAtKnee)
                gdFKneeWidth = LINELENGTH(SsAtKnee, InseamAtKnee)

            End If

            ' A seated figure adds a crotch tuck between the center front waist and the side hip.
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(CfWaistPt, FSideHip)
            End If

            If udtStyle.LClosure = LClosureCode.cSideButton Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            ' The placket is chosen by matching the style text exactly, so any other spelling
            ' skips it.
            If udtStyleText.LStyle = "Side Placket" Then
                FrontSideseamPlacket(FSideWaist, FSideHem)
            End If
            If udtStyle.LClosure = LClosureCode.cFrontZipper Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.x = -4.0#
            dpP0.y = CfWaistPt.y - 4.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception

            Dim currentMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Drafts the elastic back as a mirror of the elastic front. It pivots at the back dart
    ''' position with +DartAngle, moves the side waist to the front side seam length, and places the
    ''' side hip HipDepth down from it. The waist follows the back casing list, which differs from
    ''' the front's, and knee points come from GetBackKneeLine.
    ''' </summary>
    Friend Sub ElasticCulottesBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                    FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                                    FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        ' Fills the back knee-level side seam and inseam points used for the knee line below.
        GetBackKneeLine(BSideWaist, BSideHip, BcrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        BMidHip.x = CbWaistPt.x + udtSetting.BCrotchWidth
        BMidHip.y = CbWaistPt.y - (Crotch / 2) + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist


        dpP0.x = 0.0
        dpP0.y = CfWaistPt.y
        dpP1.x = 0.0
        dpP1.y = 0.0

        DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)     'Angle of waist dart

        CenterHem.x = CbWaistPt.x - BCrotchExt    'set base line

        CenterHem.y = 0.0

        'lower pattern
        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        'Dart center for Elastics
        DartPt1.x = -(gdBodyWidth - udtSetting.BDartPosition)
        DartPt1.y = CbWaistPt.y

        '*******************************************************************************
        LegLength = LINELENGTH(BSideWaist, DartPt1)    'make line  sideseam from side waist to side hem parallel
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, BSideWaist)

        dpP0.x = BSideWaist.x
        dpP0.y = CenterHem.y

        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, DartAngle, BSideHem)
        ' Matches the back side seam to the front length, as in the other backs.
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)

        ' The side hip is measured from the relocated side waist, so this must follow the Locate
        ' above.
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, BSideHip)

        ' The back casing list includes cContour and cPulledUp. A waist code missing here
        ' leaves gdBWaistLength = BWaist with no waist line drawn.
        Select Case udtStyle.LWaist
            Case LWaistCode.cCasing, LWaistCode.cButtonFlyCasing, LWaistCode.cElasticCasing, LWaistCode.cPleated
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case LWaistCode.cPants, LWaistCode.cContour, LWaistCode.cTwastyPants, LWaistCode.cFoldedOverElastic, LWaistCode.cPulledUp
                AddLineBP(CbWaistPt, BSideWaist)    'draw Side Waist
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select


        ' Side buttons turn the upper back side seam into a marking, as on the front.
        Select Case udtStyle.LClosure
            Case LClosureCode.cSideButton
                DrawMarkings(BSideWaist, BSideHip)
                AddLineBP(BSideHip, BSideHem)
            Case Else
                AddLineBP(BSideWaist, BSideHem)
        End Select

        RectangleMarking(BSideHip)

        'Center back
        AddLineBP(CenterHem, BCrotchPt)

        'length of center hem line
        dpP1.x = CenterHem.x + 0.25
        dpP1.y = CenterHem.y
        ' The back hem is a plain arc with its control point 0.25 right of the center hem.
        AddArcBP(CenterHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)
        '**********************************************************************************

        'crotch curve
        AddLineBP(BMidHip, CbWaistPt)

        LegLength = LINELENGTH(BMidHip, CbWaistPt)
        dpP1.x = BMidHip.x
        dpP1.y = BMidHip.y - 0.25
        AddArcBP(BCrotchPt, dpP1, BMidHip)
        ' Back crotch length is the straight center back segment plus the arc.
        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        'Draw Grain line
        dpP0.x = CbWaistPt.x + 2.0#
        dpP0.y = CenterHem.y + 2.0#
        dpP1.x = CbWaistPt.x + 2.0#
        dpP1.y = CbWaistPt.y - 2.0#
        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

            DrawKneeline(SsAtKnee, InseamAtKnee)
            gdBKneeWidth = LINELENGTH(SsAtKnee, InseamAtKnee)

        End If

        'side button closure
        If udtStyle.LClosure = LClosureCode.cSideButton Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        If udtStyleText.LStyle = "Side Placket" Then
            BackSideseamPlacket(BSideWaist, BSideHem)
        End If

        If udtSetting.SeamAll > 0 Then

            AddSeams(112, colLBack, True)
        End If

        'Draw Text
        dpP0.x = CbWaistPt.x + 2.0#
        dpP0.y = CbWaistPt.y - 4.0#
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        ' Same flare-based separation offset as the other backs.
        dpP0.x = -((4.5) * udtSetting.PantFlare)
        dpP0.y = 0
        SeparatePieces(112, dpP0)

    End Sub

#End Region

#Region "Skort Panels"

    ''' <summary>
    ''' Drafts the skort front side panel on layer 111 from the ordinary pant dimensions. It draws
    ''' waist darts by count, a curved side from waist to hip, and a straight side down to the side
    ''' hem level Ss.y. The center front edge's shape, opening width and hem depend on the wrap
    ''' shape. That shape is read as text in udtStyleText for the opening and edges, and as a code
    ''' in udtStyle for the grainline, curved center line and facing.
    ''' </summary>
    Friend Sub SkortFrontPanel()
        '  Normal Skort Panel with important measurements


        Dim DartPosition As Double = 0.0
        Dim Pnt1, Pnt2 As Point2d

        gActiveCAD.SetLayer(-1, 111)
        gActiveCAD.SetColor(-1, colLCFront)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, _
                          CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, _
                           FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Ss.y and Inseam.y become the side and center hem levels used below.
        SlackFrontPantLength(Ss, Inseam)

        ' Darts are drawn by count. 0 gives a plain waist line and measures gdFWaistLength, and 1
        ' to 3 call the matching dart routine. Any other count draws nothing here.
        Select Case udtStyle.NumFWaistDarts

            Case 0
                AddLineBP(CfWaistPt, FSideWaist)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            Case 1
                DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
            Case 2
                DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
            Case 3
                DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
        End Select


        ' Width of the opening edge from center front. With FDartPosition 3, Straight gives 3*2+2
        ' = 8 and Petal 6. Diagonal, Rounded, Scalloped and Curved give 3, and any other text
        ' leaves 0.
        Select Case udtStyleText.SkirtWrapShape
            Case "Straight"
                DartPosition = udtSetting.FDartPosition * 2 + 2.0#
            Case "Diagonal", "Rounded", "Scalloped", "Curved"
                DartPosition = udtSetting.FDartPosition
            Case "Petal"
                DartPosition = udtSetting.FDartPosition * 2
        End Select

        'Center hem point is determined by the bottom of the hem line at CF
        Pnt1.x = 0.0
        Pnt1.y = Inseam.y
        'Side hem point at back  is determined by the intersection of the side seam line and line at the bottom of hem
        Pnt2.x = FSideHip.x
        Pnt2.y = Inseam.y

        ' The side curve from waist to hip bows through a control point 0.25 above the hip.
        dpP1.x = FSideHip.x
        dpP1.y = FSideHip.y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)
        FilledRectangleMarking(FSideHip)   'create hip marking

        dpP1.x = FSideHip.x
        dpP1.y = Ss.y
        AddLineBP(FSideHip, dpP1)

        ' The entity fetched is the hip-to-side-hem line just added.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        '*****************************
        ' Center Front
        dpP0.x = 0.0
        dpP0.y = CfWaistPt.y

        ' Petal panels stop the center front halfway down the knee depth: knee depth 22 ends it 11
        ' below the waist.
        If udtStyleText.SkirtWrapShape = "Petal" Then
            dpP1.x = Pnt1.x
            dpP1.y = CfWaistPt.y - (udtSetting.KneeDepth / 2)

            DrawCF(dpP0, dpP1)

        Else

            DrawCF(dpP0, Pnt1)   ' Create Center Front

        End If

        ' Create Front Waistline
        dpP0.x = 0.0
        dpP0.y = CfWaistPt.y
        dpP1.x = DartPosition
        dpP1.y = CfWaistPt.y

        ' An elastic back waist draws this front waist segment as a CF marking instead of a cut
        ' line.
        Select Case udtStyle.LWaist
            Case LWaistCode.cElasticBack    ' From Waist to Seam Line
                DrawCF(CfWaistPt, dpP1)
            Case Else
                AddLineBP(CfWaistPt, dpP1)
        End Select

        ' Each shape draws its own side hem and opening edge. Straight squares off with a separate
        ' hem at the center hem level. Curved and Petal use an arc from the waist at DartPosition,
        ' and Diagonal uses a straight slope. Rounded has a vertical edge ending in a corner arc.
        Select Case udtStyleText.SkirtWrapShape
            Case "Straight"
                dpP0.x = FSideHip.x
                dpP0.y = Ss.y
                dpP1.x = 0.0
                dpP1.y = Ss.y
                DrawHemline(dpP0, dpP1)

                dpP1.x = DartPosition
                dpP1.y = Pnt1.y

                DrawHemline(Pnt1, dpP1)

                ' Create Side Front Seam Line
                dpP0.x = DartPosition
                dpP0.y = Pnt1.y
                dpP1.x = DartPosition
                dpP1.y = CfWaistPt.y

                AddLineBP(dpP0, dpP1)

            Case "Curved"
                dpP0.x = FSideHip.x
                dpP0.y = Ss.y
                dpP1.x = 0.0
                dpP1.y = Ss.y
                AddLineBP(dpP0, dpP1)

                dpP0.x = DartPosition
                dpP0.y = CfWaistPt.y
                dpP1.x = DartPosition
                dpP1.y = CfWaistPt.y - 0.25
                dpP2.x = 0.0
                dpP2.y = Pnt1.y
                AddArcBP(dpP0, dpP1, dpP2)

            Case "Petal"
                ' Create Side Front Seam Line
                dpP0.x = DartPosition
                dpP0.y = CfWaistPt.y
                dpP1.x = DartPosition
                dpP1.y = CfWaistPt.y - 0.25

                ' The petal arc runs from the waist at DartPosition to Pnt2 under the side hip.
                ' Petal draws no separate side hem line.
                AddArcBP(dpP0, dpP1, Pnt2)

            Case "Scalloped"
                Dim ScalSize As Double = 0.0

                ' Scallops split the center front length into ten. A length of 20 gives ten 2 unit
                ' scallops, each bulging 0.5 beyond DartPosition at its midpoint.
                LegLength = LINELENGTH(CfWaistPt, Pnt1)
                ScalSize = LegLength / 10

                dpP0.x = DartPosition
                dpP0.y = CfWaistPt.y
                For i As Integer = 1 To 10

                    dpP1.x = DartPosition + 0.5
                    dpP1.y = dpP0.y - ScalSize / 2
                    dpP2.x = DartPosition
                    dpP2.y = dpP0.y - ScalSize
                    AddArcBP(dpP0, dpP1, dpP2)

                    ' Each scallop starts where the previous one ended.
                    dpP0.y = dpP0.y - ScalSize
                Next

                dpP0.x = FSideHip.x
                dpP0.y = Ss.y
                dpP1.x = 0.0
                dpP1.y = Ss.y
                AddLineBP(dpP0, dpP1)

                ' Create Side Front Seam Line
                dpP0.x = DartPosition
                dpP0.y = Pnt1.y
                AddLineBP(Pnt1, dpP0)

            Case "Diagonal"
                dpP0.x = DartPosition
                dpP0.y = CfWaistPt.y
                dpP1.x = 0.0
                dpP1.y = Pnt1.y
                AddLineBP(dpP0, dpP1)

                dpP0.x = FSideHip.x
                dpP0.y = Ss.y
                dpP1.x = 0.0
                dpP1.y = Ss.y
                AddLineBP(dpP0, dpP1)

            Case "Rounded"
                dpP0.x = FSideHip.x
                dpP0.y = Ss.y
                dpP1.x = 0.0
                dpP1.y = Ss.y
                AddLineBP(dpP0, dpP1)

                dpP0.x = DartPosition
                dpP0.y = CfWaistPt.y
                dpP1.x = DartPosition
                ' The vertical edge stops 3 above the hem. The corner arc ends halfway between x =
                ' 0 and DartPosition at hem level, and a short hem line finishes back to Pnt1.
                dpP1.y = Pnt1.y + 3.0#
                AddLineBP(dpP0, dpP1)

                dpP0.x = DartPosition
                dpP0.y = Pnt1.y + 3.0#
                dpP1.x = DartPosition
                dpP1.y = Pnt1.y + 2.75
                dpP2.x = DartPosition / 2
                dpP2.y = Pnt1.y
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(Pnt1, dpP2)

        End Select

        ' Straight panels put the grainline 1 unit right of the side hip, and other shapes use the
        ' front grain offset. It runs from hip level to 3 above the hem.
        Select Case udtStyle.SkirtWrapShape
            Case SkirtWrapShapeCode.cStraight
                dpP0.x = FSideHip.x + 1.0
                dpP0.y = FSideHip.y
                dpP1.x = FSideHip.x + 1.0
                dpP1.y = Pnt1.y + 3.0#
            Case Else
                dpP0.x = FSideHip.x + FGrain
                dpP0.y = FSideHip.y
                dpP1.x = FSideHip.x + FGrain
                dpP1.y = Pnt1.y + 3.0#
        End Select

        DrawGrainline(dpP0, dpP1)

        ' Curved panels get a CF line halfway across the opening, from hem to waist.
        If udtStyle.SkirtWrapShape = SkirtWrapShapeCode.cCurved Then
            dpP0.x = DartPosition / 2
            dpP0.y = Pnt1.y
            dpP1.x = DartPosition / 2
            dpP1.y = CfWaistPt.y
            DrawCF(dpP0, dpP1)
        End If

        ' Seam Allowances
        If udtSetting.SeamAll > 0 Then

            ' Only the Straight shape gets hem allowances here. One HemWidth deep strip lies below
            ' the side hem, between the side seam and the opening edge, with each end offset by
            ' SeamAll. Another lies below the center hem, from x = 0 to the opening edge plus
            ' SeamAll.
            If udtStyleText.SkirtWrapShape = "Straight" Then
                'Side Seam
                dpP0.x = FSideHip.x - udtSetting.SeamAll
                dpP0.y = Ss.y
                dpP1.x = FSideHip.x - udtSetting.SeamAll
                dpP1.y = Ss.y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.x = FSideHip.x - udtSetting.SeamAll
                dpP0.y = Ss.y - udtSetting.HemWidth
                dpP1.x = DartPosition + udtSetting.SeamAll
                dpP1.y = Ss.y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

                'SkortCenter
                dpP0.x = DartPosition + udtSetting.SeamAll
                dpP0.y = Pnt1.y
                dpP1.x = DartPosition + udtSetting.SeamAll
                dpP1.y = Pnt1.y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.x = Pnt1.x
                dpP0.y = Pnt1.y - udtSetting.HemWidth
                dpP1.x = DartPosition + udtSetting.SeamAll
                dpP1.y = Pnt1.y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

            End If

        End If

        ' A seated figure adds a front hip dart between side waist and side hip on the panel's
        ' layer.
        If udtMeas.SeatedFigure Then

            DrawFrontHipDart(FSideWaist, FSideHip, 111, colLCFront)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(111, colLCFront, True)
        End If

        'Draw Text
        dpP0.x = -4.0#
        dpP0.y = CfWaistPt.y - 4.0#
        gsPieceName = "Skort Side Panel"
        DrawText(dpP0, 111)

        ' Moves the panel right by the side hip distance plus 8: a side hip at x = -12 gives 20.
        dpP0.x = Math.Abs(FSideHip.x) + 8.0
        dpP0.y = 0.0

        SeparatePieces(111, dpP0)

        ' Waist Facing
        If udtStyle.SkirtWrapShape <> SkirtWrapShapeCode.cCurved And udtStyle.SkortPanel Then


            ' The facing is skipped for Curved panels and when SkortPanel is off. It uses the
            ' center hem, side hem and opening width computed above.
            SkirtFrontFacing(CfWaistPt, Pnt1, pnt2, dartposition)
        End If

    End Sub

#End Region


End Module
