''' <summary>
''' Drafts decorative dress skirt pattern pieces into the active CAD drawing. Most styles come as a
''' front sub and a matching back sub. Each Friend Sub first reads body measurements through GetHip
''' and the drop-waist or hemline helpers. It then works out its corner points with plain arithmetic
''' on udtSetting and udtStyle values and draws lines and arcs on the layer last chosen by GetLayer.
''' Most subs finish by adding seams and a piece label and moving the piece with SeparatePieces.
''' Fronts put center front at X = 0 with the side toward negative X, backs put center back at X =
''' -gdBodyWidth with the side toward larger X, and hip and hem lie at negative Y. All points live
''' in module-level fields shared by every sub, so a sub that reads a point it never sets
''' (CfWaistPt, CbWaistPt, FSideHip in the petal calls) gets whatever the sub before it left there;
''' several subs also rewrite shared settings (LYokeDepth, dart lengths, hemline lengths) that later
''' subs read.
''' </summary>
Module modDecoDressSkirts

    ''' <summary>
    ''' Filled by GetLayer together with iLayerNum; the pair is passed on to the seam helpers that
    ''' take a layer and a colour.
    ''' </summary>
    Private colLayerColor As System.Drawing.Color
    Private FrontFinLength As Double = 0
    Private BackFinLength As Double = 0
    ''' <summary>
    ''' Receives the Boolean from gActiveCAD.Last when the chevron and flounced subs fetch
    ''' glEHandle0 before tagging it with XData.
    ''' </summary>
    Private bReturnVal As Boolean = False
    Private HemAllowance As Double = 0
    ''' <summary>
    ''' Scratch points, rewritten freely inside each sub as arc middle points, temporary line ends
    ''' and label positions; they carry no meaning from one sub to the next.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d
    Private dpP1 As Point2d = New Point2d
    Private dpP2 As Point2d = New Point2d
    ''' <summary>
    ''' Side waist and hip points filled by GetDropFrontWaistHip and GetDropBackWaistHip; many subs
    ''' then move them (lowered waist, raised or shifted hip), so after a sub they no longer hold
    ''' what the helper produced.
    ''' </summary>
    Private FSideWaist As Point2d = New Point2d
    Private BSideWaist As Point2d = New Point2d
    ''' <summary>
    ''' Center waist points. Only some subs assign them; the inset panel, godet, gathered and
    ''' fringed subs read them as left by whatever ran before.
    ''' </summary>
    Private CfWaistPt As Point2d = New Point2d
    Private CbWaistPt As Point2d = New Point2d
    Private BSideHip As Point2d = New Point2d
    Private FSideHip As Point2d = New Point2d
    Private FSideHem As Point2d = New Point2d
    Private FMidHip As Point2d = New Point2d
    Private BMidHip As Point2d = New Point2d
    ''' <summary>
    ''' Front and back hip widths from GetHip, refreshed at the start of every Friend Sub; offsets
    ''' such as -FHip or -(gdBodyWidth - BHip) put the side seam one hip width from the center line.
    ''' </summary>
    Private FHip As Double = 0
    Private BHip As Double = 0
    Private FCenterHem As Point2d = New Point2d
    Private FPanelHem As Point2d = New Point2d
    Private BCenterHem As Point2d = New Point2d
    Private BPanelHem As Point2d = New Point2d
    Private SideBackHem As Point2d = New Point2d
    Private FSidePivot As Point2d = New Point2d
    Private BSidePivot As Point2d = New Point2d
    ''' <summary>
    ''' Center hem points filled by the hemline helpers; DressInsetPanelSkirtFront moves CfHem.X,
    ''' and the chevron subs assign both directly.
    ''' </summary>
    Private CfHem As Point2d = New Point2d
    Private CbHem As Point2d = New Point2d
    Private BSideHem As Point2d = New Point2d
    Private FUDartPoint As Point2d = New Point2d
    Private FLDartPoint As Point2d = New Point2d
    Private BUDartPoint As Point2d = New Point2d
    Private BLDartPoint As Point2d = New Point2d
    ''' <summary>
    ''' Dart points filled by the one-dart helpers in the side-pleat and gathered back subs; the
    ''' gathered subs then assign DartPt1 themselves.
    ''' </summary>
    Private WaistRightDart As Point2d = New Point2d
    Private WaistLeftDart As Point2d = New Point2d
    Private LDart1 As Point2d = New Point2d
    Private RDart1 As Point2d = New Point2d
    Private DartPt1 As Point2d = New Point2d
    Private LDart2 As Point2d = New Point2d
    Private RDart2 As Point2d = New Point2d
    Private DartPt2 As Point2d = New Point2d
    Private LDart3 As Point2d = New Point2d
    Private RDart3 As Point2d = New Point2d
    Private DartPt3 As Point2d = New Point2d
    ''' <summary>
    ''' General length register, reused for each distance in turn. DecoSideTrainFront and
    ''' DecoSideTrainBack read the value their caller left in it, so any change to LegLength between
    ''' those steps changes the train.
    ''' </summary>
    Private LegLength As Double = 0
    Private dAngle As Double = 0
    ''' <summary>
    ''' Shadowed by the local LeftBot in both stepped-yoke subs, which therefore never touch this
    ''' field.
    ''' </summary>
    Private LeftBot As Point2d = New Point2d


    ''' <summary>
    ''' Yoke depth for the current sub: fixed at 8 by the stepped yokes, copied from LYokeDepth by
    ''' the godet subs.
    ''' </summary>
    Private dYokeDepth As Double = 0
    ''' <summary>
    ''' Generic construction points whose roles differ per sub: tier division points in the flounced
    ''' subs, panel seam tops in the eight-panel subs, the gathering point in the gathered subs.
    ''' </summary>
    Private P0 As Point2d = New Point2d
    Private P1 As Point2d = New Point2d
    Private P2 As Point2d = New Point2d
    Private P3 As Point2d = New Point2d
    Private P4 As Point2d = New Point2d
    Private P5 As Point2d = New Point2d
    Private P6 As Point2d = New Point2d
    Private P7 As Point2d = New Point2d
    Private P8 As Point2d = New Point2d
    ''' <summary>
    ''' Centers between an R and L pair: pleat centers in the side-pleat sub, arc middle points in
    ''' the eight-panel and side-train subs.
    ''' </summary>
    Private P0Center As Point2d = New Point2d
    Private P1Center As Point2d = New Point2d
    Private P2Center As Point2d = New Point2d
    Private P3Center As Point2d = New Point2d
    Private P4Center As Point2d = New Point2d
    Private P5Center As Point2d = New Point2d
    ''' <summary>
    ''' Left and right edges of each step or pleat. In the stepped yokes each R shares its X with
    ''' the L before it, which forms the staircase.
    ''' </summary>
    Private P0L As Point2d = New Point2d
    Private P1L As Point2d = New Point2d
    Private P2L As Point2d = New Point2d
    Private P3L As Point2d = New Point2d
    Private P4L As Point2d = New Point2d
    Private P5L As Point2d = New Point2d
    Private P0R As Point2d = New Point2d
    Private P1R As Point2d = New Point2d
    Private P2R As Point2d = New Point2d
    Private P3R As Point2d = New Point2d
    Private P4R As Point2d = New Point2d
    Private P5R As Point2d = New Point2d
    ''' <summary>
    ''' Godet and panel points: CenterPt* and CenterHemPt0 for the slit at the center line, SidePt*
    ''' and SideHemPt* for the slit between center and side; the side-insert subs reuse CenterPt0/1
    ''' as the panel's hem corner.
    ''' </summary>
    Private CenterPt0 As Point2d = New Point2d
    Private CenterPt1 As Point2d = New Point2d
    Private CenterHemPt0 As Point2d = New Point2d
    Private SidePt0 As Point2d = New Point2d
    Private SidePt1 As Point2d = New Point2d
    Private SidePt2 As Point2d = New Point2d
    Private SideHemPt0 As Point2d = New Point2d
    Private SideHemPt1 As Point2d = New Point2d
    Private SideHemPt2 As Point2d = New Point2d
    ''' <summary>
    ''' Yoke seam ends: CfYokePt/CbYokePt on the center line, SsYokePt on the side seam; each sub
    ''' sets the ones it uses before drawing.
    ''' </summary>
    Private CfYokePt As Point2d = New Point2d
    Private SsYokePt As Point2d = New Point2d
    Private CfYokeHemPt As Point2d = New Point2d
    Private CbYokePt As Point2d = New Point2d
    Private CbYokeHemPt As Point2d = New Point2d
    ''' <summary>
    ''' Starts at -1 and is overwritten by the first GetLayer call; DressFringedSkirtBack also
    ''' passes it as the piece number to the seam, text and separation helpers.
    ''' </summary>
    Private iLayerNum As Integer = -1

    ''' <summary>
    ''' Draws the front skirt outline on the front view and then, on layer 3, an inset panel running
    ''' from the side-yoke point past center front; the panel gets seams, a label and separation as
    ''' piece 101. CfWaistPt is read without being set here.
    ''' </summary>
    Friend Sub DressInsetPanelSkirtFront()
        Try
            Dim dShift As Double = 0
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call GetHip(FHip, BHip)

            ' The panel overhangs center front by three quarters of the front hip, e.g. FHip 10
            ' gives 1.5 * 5 = 7.5.
            dShift = 1.5 * (FHip / 2)

            ' The yoke line sits LYokeDepth below whatever CfWaistPt holds on entry.
            CfYokePt.X = CfWaistPt.X
            CfYokePt.Y = CfWaistPt.Y - udtSetting.LYokeDepth

            Call DrawCF(CfWaistPt, CfYokePt)
            ' A closed fit draws a straight side from the side waist to the hip; any other fit
            ' uses an arc through a point 0.25 above the hip.
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(gdpFSideWaist, FSideHip)
                Case Else
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 1.0# / 4.0#
                    Call AddArcBP(gdpFSideWaist, FMidHip, FSideHip)
            End Select
            ' SsYokePt splits the front half way between center front and side, FHip / 2 in from
            ' CF, e.g. X -5 for FHip 10; FCenterHem drops straight from it to the CF hem level.
            SsYokePt.X = CfYokePt.X - FHip / 2
            SsYokePt.Y = CfYokePt.Y
            FCenterHem.X = SsYokePt.X
            FCenterHem.Y = CfHem.Y
            Call AddLineBP(CfYokePt, SsYokePt)
            Call AddLineBP(SsYokePt, FCenterHem)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)
            Call AddLineBP(FCenterHem, FSideHem)
            ' The side section's hem allowance starts SeamAll toward CF from FCenterHem and runs
            ' to FSideHem.
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(False, dpP0, FSideHem) 'draw hem allowance

            Call GetLayer(iLayerNum, colLayerColor, 3)
            ' The panel's outer edge lies dShift right of CF; with FHip 10 the panel runs from X
            ' -5 at SsYokePt to 7.5, 12.5 wide. CfHem.X is moved to that edge, so the rest of this
            ' sub and any later reader of CfHem see the shifted value.
            P0R.X = CfYokePt.X + dShift
            P0R.Y = CfYokePt.Y
            CfHem.X = P0R.X
            Call DrawMarkings(P0R, CfHem)
            Call AddLineBP(SsYokePt, P0R)
            Call AddLineBP(SsYokePt, FCenterHem)
            ' The panel hem runs from the side-section seam to the moved CfHem.
            Call DrawHemline(FCenterHem, CfHem)
            If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(False, CfHem, FCenterHem) 'draw hem allowance
            ' The center seam allowance goes on P0R, the panel's outer edge, not on CF.
            If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, True, 1)

            ' Seams are added only when SeamAll is positive; the label and the separation run
            ' either way.
            If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
            dpP0.X = -3
            dpP0.Y = CfYokePt.Y - 2
            gsPieceName = "Skirt Front Inset Panel"
            Call DrawText(dpP0, 101)

            dpP0.X = 5
            dpP0.Y = -5
            Call SeparatePieces(101, dpP0)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a front yoke whose upper and lower edges are three-step staircases from CF toward the
    ''' side, then the skirt below the lower staircase; the yoke is piece 101 and the skirt piece
    ''' 102.
    ''' </summary>
    Friend Sub DressSteppedSkirtYokeFront()
        Try
            Dim dShift As Double = 0
            Dim PivotPt As Point2d = New Point2d
            Dim LeftBot As Point2d = New Point2d

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call GetHip(FHip, BHip)

            ' This style takes a yoke depth of 8 of its own; the shared LYokeDepth is left as it is.
            dYokeDepth = 1 * 8
            ' LegLength is the horizontal distance from CF to the side waist at the same height,
            ' and each step is a sixth of it; side waist X -9 gives LegLength 9 and dShift 1.5.
            dpP0.X = 0
            dpP0.Y = gdpFSideWaist.Y
            LegLength = LINELENGTH(dpP0, gdpFSideWaist)
            dShift = LegLength / 6

            CfYokePt.X = 0
            ' With dYokeDepth 8 this is -8 + 4 = -4.
            CfYokePt.Y = -dYokeDepth + dYokeDepth / 2
            ' Upper staircase: LeftBot is four steps above CfYokePt, then three steps each go
            ' dShift toward the side and dShift down. With dShift 1.5: LeftBot (0, 2), P0L (-1.5,
            ' 2), P1R (-1.5, 0.5), P1L (-3, 0.5), P2R (-3, -1), P2L (-4.5, -1), P3R (-4.5, -2.5).
            LeftBot.X = CfYokePt.X
            LeftBot.Y = CfYokePt.Y + 4 * dShift
            P0L.X = CfYokePt.X - dShift
            P0L.Y = LeftBot.Y
            P1R.X = P0L.X
            P1R.Y = LeftBot.Y - dShift
            P1L.X = P1R.X - dShift
            P1L.Y = P1R.Y
            P2R.X = P1L.X
            P2R.Y = P1L.Y - dShift
            P2L.X = P1L.X - dShift
            P2L.Y = P2R.Y
            P3R.X = P2L.X
            P3R.Y = P2L.Y - dShift
            ' PivotPt carries the last step straight out to the side-waist X, so the side line
            ' from gdpFSideWaist down to it closes the yoke's outer edge.
            PivotPt.X = gdpFSideWaist.X
            PivotPt.Y = P3R.Y

            Call AddLineBP(LeftBot, P0L)
            Call AddLineBP(P0L, P1R)
            Call AddLineBP(P1R, P1L)
            Call AddLineBP(P1L, P2R)
            Call AddLineBP(P2R, P2L)
            Call AddLineBP(P2L, P3R)
            Call AddLineBP(P3R, PivotPt)
            Call AddLineBP(gdpFSideWaist, PivotPt)
            ' On the front view only the top end of the center line gets a seam; the closure
            ' decides the rest after the lower staircase is known.
            If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(LeftBot, udtSetting.SeamAll, False, 1)

            'Draw the inside of the yoke
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FInside)
            Call AddLineBP(LeftBot, P0L)
            Call AddLineBP(P0L, P1R)
            Call AddLineBP(P1R, P1L)
            Call AddLineBP(P1L, P2R)
            Call AddLineBP(P2R, P2L)
            Call AddLineBP(P2L, P3R)
            Call AddLineBP(P3R, PivotPt)
            ' The lower staircase mirrors the upper one: it starts four steps below CfYokePt and
            ' each step climbs dShift. With the numbers above P0R is (0, -10), P3R (-4.5, -5.5)
            ' and SsYokePt (-9, -5.5).
            P0R.X = CfYokePt.X
            P0R.Y = CfYokePt.Y - (dShift * 4)
            P0L.X = CfYokePt.X - dShift
            P0L.Y = P0R.Y
            P1R.X = P0L.X
            P1R.Y = P0R.Y + dShift
            P1L.X = P1R.X - dShift
            P1L.Y = P1R.Y
            P2R.X = P1L.X
            P2R.Y = P1L.Y + dShift
            P2L.X = P1L.X - dShift
            P2L.Y = P2R.Y
            P3R.X = P2L.X
            P3R.Y = P2L.Y + dShift
            SsYokePt.X = gdpFSideWaist.X
            SsYokePt.Y = P3R.Y

            Call AddLineBP(P0R, P0L)
            Call AddLineBP(P0L, P1R)
            Call AddLineBP(P1R, P1L)
            Call AddLineBP(P1L, P2R)
            Call AddLineBP(P2R, P2L)
            Call AddLineBP(P2L, P3R)
            Call AddLineBP(P3R, SsYokePt)

            ' On-fold closures draw the CF line with DrawCF and put center seams at both ends; any
            ' other closure gets a plain line.
            Select Case udtStyle.UClosure
                Case CConstants.CClosure_ZipperWithWaistbandOnFold, CConstants.CClosure_NoCenterSeamOnFold
                    Call DrawCF(LeftBot, P0R) 'Center Front
                    If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(LeftBot, udtSetting.SeamAll, True, 1)
                    If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, False, 1)
                Case Else
                    Call AddLineBP(LeftBot, P0R) 'Center Front
            End Select

            ' Closes the yoke at the side between the ends of the two staircases.
            Call AddLineBP(PivotPt, SsYokePt)

            ' giComponentFlag is 5 only while the skirt's center seams for piece 102 are drawn and
            ' goes back to 1 right after; the same pair wraps SkirtFrontHemShapes below.
            giComponentFlag = 5
            Call DropSkirtFrontSeams(P0R, CfHem, 102, colUSFront)
            giComponentFlag = 1

            ' The lower staircase is drawn again on the skirt layer as the skirt's top edge, so
            ' the skirt matches the yoke's lower edge point for point.
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)
            Call AddLineBP(P0R, P0L)
            Call AddLineBP(P0L, P1R)
            Call AddLineBP(P1R, P1L)
            Call AddLineBP(P1L, P2R)
            Call AddLineBP(P2R, P2L)
            Call AddLineBP(P2L, P3R)
            Call AddLineBP(P3R, SsYokePt)
            Call AddLineBP(SsYokePt, FSideHem)

            giComponentFlag = 5
            Call SkirtFrontHemShapes(CfHem, FSideHem)
            giComponentFlag = 1

            If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, True, 1)
            ' Both pieces get seams: yoke 101 and skirt 102.
            If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

            dpP0.X = -4
            dpP0.Y = LeftBot.Y - 2
            gsPieceName = "Yoke Front"
            Call DrawText(dpP0, 101)

            dpP0.X = -4
            dpP0.Y = P0R.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, 102)

            ' The two pieces get different Y offsets, -5 and -10, in the separation.
            dpP0.X = 0
            dpP0.Y = -5
            Call SeparatePieces(101, dpP0)

            dpP0.X = 0
            dpP0.Y = -10
            Call SeparatePieces(102, dpP0)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back stepped yoke, mirrored toward positive X from CB at -gdBodyWidth, with the front's
    ''' yoke depth of 8.
    ''' </summary>
    Friend Sub DressSteppedSkirtYokeBack()
        ' Uses the front's construction with X offsets added instead of subtracted, so steps move
        ' from CB toward larger X. There is no Try block, so an exception reaches the caller.
        Dim dShift As Double = 0
        Dim PivotPt As Point2d = New Point2d
        Dim LeftBot As Point2d = New Point2d


        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call GetHip(FHip, BHip)
        dYokeDepth = 8

        ' LegLength is the distance from CB to the side waist at the same height; gdBodyWidth 20
        ' and side waist X -11 give 9 and dShift 1.5.
        dpP0.X = -gdBodyWidth
        dpP0.Y = gdpBSideWaist.Y
        LegLength = LINELENGTH(dpP0, gdpBSideWaist)
        dShift = LegLength / 6

        CbYokePt.X = -gdBodyWidth
        CbYokePt.Y = -dYokeDepth + dYokeDepth / 2
        LeftBot.X = CbYokePt.X
        LeftBot.Y = CbYokePt.Y + 4 * dShift
        ' Each step goes dShift toward larger X, away from CB.
        P0L.X = CbYokePt.X + dShift
        P0L.Y = LeftBot.Y
        P1R.X = P0L.X
        P1R.Y = LeftBot.Y - dShift
        P1L.X = P1R.X + dShift
        P1L.Y = P1R.Y
        P2R.X = P1L.X
        P2R.Y = P1L.Y - dShift
        P2L.X = P1L.X + dShift
        P2L.Y = P2R.Y
        P3R.X = P2L.X
        P3R.Y = P2L.Y - dShift
        PivotPt.X = gdpBSideWaist.X
        PivotPt.Y = P3R.Y

        Call AddLineBP(LeftBot, P0L)
        Call AddLineBP(P0L, P1R)
        Call AddLineBP(P1R, P1L)
        Call AddLineBP(P1L, P2R)
        Call AddLineBP(P2R, P2L)
        Call AddLineBP(P2L, P3R)
        Call AddLineBP(P3R, PivotPt)
        Call AddLineBP(gdpBSideWaist, PivotPt)
        If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(LeftBot, udtSetting.SeamAll, False, 1)

        'Draw the inside of the yoke
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BInside)
        Call AddLineBP(LeftBot, P0L)
        Call AddLineBP(P0L, P1R)
        Call AddLineBP(P1R, P1L)
        Call AddLineBP(P1L, P2R)
        Call AddLineBP(P2R, P2L)
        Call AddLineBP(P2L, P3R)
        Call AddLineBP(P3R, PivotPt)
        ' Lower staircase, mirrored vertically as on the front: it starts four steps below
        ' CbYokePt and climbs back up.
        P0R.X = CbYokePt.X
        P0R.Y = CbYokePt.Y - (dShift * 4)
        P0L.X = CbYokePt.X + dShift
        P0L.Y = P0R.Y
        P1R.X = P0L.X
        P1R.Y = P0R.Y + dShift
        P1L.X = P1R.X + dShift
        P1L.Y = P1R.Y
        P2R.X = P1L.X
        P2R.Y = P1L.Y + dShift
        P2L.X = P1L.X + dShift
        P2L.Y = P2R.Y
        P3R.X = P2L.X
        P3R.Y = P2L.Y + dShift
        SsYokePt.X = gdpBSideWaist.X
        SsYokePt.Y = P3R.Y

        Call AddLineBP(P0R, P0L)
        Call AddLineBP(P0L, P1R)
        Call AddLineBP(P1R, P1L)
        Call AddLineBP(P1L, P2R)
        Call AddLineBP(P2R, P2L)
        Call AddLineBP(P2L, P3R)
        Call AddLineBP(P3R, SsYokePt)

        ' Only the ZipperWithWaistbandOnFold back closure draws CB with DrawCB and seams at both
        ' ends; every other value gets a plain line.
        Select Case udtStyle.BClosure
            Case CConstants.CClosure_ZipperWithWaistbandOnFold
                Call DrawCB(LeftBot, P0R) 'Center Back
                If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(LeftBot, udtSetting.SeamAll, True, 1)
                If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, False, 1)
            Case Else
                Call AddLineBP(LeftBot, P0R) 'Center Back
        End Select

        Call AddLineBP(PivotPt, SsYokePt)

        ' Flag 5 only while piece 105's center seams are drawn.
        giComponentFlag = 5
        Call DressDropSkirtBackSeams(P0R, CbHem, 105, colUSBack)
        giComponentFlag = 1

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)
        Call AddLineBP(P0R, P0L)
        Call AddLineBP(P0L, P1R)
        Call AddLineBP(P1R, P1L)
        Call AddLineBP(P1L, P2R)
        Call AddLineBP(P2R, P2L)
        Call AddLineBP(P2L, P3R)
        Call AddLineBP(P3R, SsYokePt)
        Call AddLineBP(SsYokePt, BSideHem)

        giComponentFlag = 5
        Call SkirtBackHemShapes(CbHem, BSideHem)
        giComponentFlag = 1

        ' Seams go on the yoke (107) and the skirt (105).
        If udtSetting.SeamAll > 0 Then Call AddSeams(107, colUCBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = P0R.Y + 6
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 107)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = P0R.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 105)
        ' Both pieces use gdBackXOffset, with Y offsets -5 and -10.
        dpP0.X = gdBackXOffset
        dpP0.Y = -5
        Call SeparatePieces(107, dpP0)
        dpP0.X = gdBackXOffset
        dpP0.Y = -10
        Call SeparatePieces(105, dpP0)
    End Sub


    ''' <summary>
    ''' Draws a wrap skirt laid flat along the hip line: the front with an extension past CF, then
    ''' back, back and front widths repeated toward negative X, each joint marked, and a facing at
    ''' the far end. Pieces 109 and 113 get seams, labels and separation. There is no Try block.
    ''' </summary>
    Friend Sub DressDropWrapAroundSkirtFront()

        Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)
        Call GetHip(FHip, BHip)
        Call GetDropFrontWaistHip(FSideWaist, FSideHip)
        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        ' The top edge sits at hip level: CfWaistPt takes FSideHip.Y and the side moves to -FHip,
        ' which also changes the shared CfWaistPt and FSideHip for later callers.
        CfWaistPt.X = 0
        CfWaistPt.Y = FSideHip.Y
        FSideHip.X = -FHip

        FSideHem.X = FSideHip.X

        ' CB sits one front plus one back hip width from CF; FHip 10 and BHip 11 put it at X -21.
        CbWaistPt.X = -(FHip + BHip)
        CbWaistPt.Y = FSideHip.Y
        CbHem.X = CbWaistPt.X
        CbHem.Y = CfHem.Y


        Dim FSideLeftTo As Point2d = New Point2d
        Dim CbHemLeftTo As Point2d = New Point2d
        Dim BSideLeftTo As Point2d = New Point2d
        Dim BackHemLeftTo As Point2d = New Point2d

        ' The widths keep repeating toward negative X: FSideLeftTo one more BHip out (-32 with the
        ' numbers above), BSideLeftTo one more FHip (-42), and P0R/P0L a facing width beyond that,
        ' e.g. -44 for FacingWidth 2.
        FSideLeftTo.X = CbWaistPt.X - BHip
        FSideLeftTo.Y = CfWaistPt.Y
        CbHemLeftTo.X = FSideLeftTo.X
        CbHemLeftTo.Y = CfHem.Y

        BSideLeftTo.X = FSideLeftTo.X - FHip
        BSideLeftTo.Y = CfWaistPt.Y
        BackHemLeftTo.X = BSideLeftTo.X
        BackHemLeftTo.Y = CfHem.Y

        P0R.X = BSideLeftTo.X - udtSetting.FacingWidth
        P0R.Y = BSideLeftTo.Y
        P0L.X = P0R.X
        P0L.Y = BackHemLeftTo.Y


        ' P1R lies FHip / 2 right of CF at hip level and serves only as the start of the LinePt
        ' below.
        P1R.X = FHip / 2
        P1R.Y = FSideHip.Y
        P1L.X = P1R.X
        P1L.Y = CfHem.Y


        ' P2R, the top corner of the extension, is first set by LinePt from P1R toward CfWaistPt
        ' with a turn of -(3 * gd45Angle), then replaced by LocatePtArc with the point at distance
        ' FHip along the arc from CfWaistPt through dpP0, which lies 0.25 right of CF.
        Call LinePt(P1R, CfWaistPt, FHip / 2, -(gd45Angle * 3), P2R)
        dpP0.X = CfWaistPt.X + 0.25
        dpP0.Y = CfWaistPt.Y
        Call LocatePtArc(CfWaistPt, dpP0, P2R, FHip, P2R)
        ' LegLength is the CF length from hip line to hem. P2L is found along an arc with half of
        ' it, then set again by LinePt at gdRAngle from P2R, so only that last value is drawn.
        LegLength = LINELENGTH(CfWaistPt, CfHem)
        Call LocatePtArc(P2R, dpP0, CfWaistPt, LegLength / 2, P2L)
        Call LinePt(P2R, P2L, LegLength / 2, gdRAngle, P2L)

        ' The extension's top and bottom edges are arcs leaving CF through a point 0.25 to the
        ' right.
        Call AddArcBP(CfWaistPt, dpP0, P2R)
        Call AddLineBP(P2R, P2L)
        dpP1.X = CfHem.X + 0.25
        dpP1.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP1, P2L)

        Call AddLineBP(CfWaistPt, FSideHip)
        Call AddLineBP(CfHem, FSideHem)

        ' CF is drawn as a marked line rather than an outline, because the extension continues
        ' past it.
        Call DrawCF(CfWaistPt, CfHem)
        dpP0.X = CfWaistPt.X + 0.125
        dpP0.Y = FSideHip.Y - 3
        Call DrawCFText(dpP0)
        Call AddLineBP(FSideHip, FSideHem)
        Call RectangleMarking(FSideHip)

        ' On the back layer FSideHip is the shared corner: the top edge runs from it all the way
        ' to the facing at P0R, and each repeated seam appears only as a marking line with a
        ' rectangle at its top.
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)
        Call DrawMarkings(CbWaistPt, CbHem)
        dpP0.X = CbWaistPt.X + 0.125
        dpP0.Y = FSideHip.Y - 3
        Call DrawCBText(dpP0)
        Call AddLineBP(FSideHip, P0R)
        Call AddLineBP(FSideHip, FSideHem)
        Call RectangleMarking(FSideHip)

        Call DrawMarkings(FSideLeftTo, CbHemLeftTo)
        Call RectangleMarking(FSideLeftTo)

        Call DrawMarkings(BSideLeftTo, BackHemLeftTo)
        Call RectangleMarking(BSideLeftTo)

        ' The back layer's bottom edge runs from FSideHem to the facing's lower corner.
        Call AddLineBP(FSideHem, P0L)
        Call AddLineBP(P0R, P0L)

        ' The front outline is piece 109 and the long back run is piece 113.
        If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(113, colLSBack, True)

        dpP0.X = -4
        dpP0.Y = FSideHip.Y - 3
        gsPieceName = "Skirt Front"
        Call DrawText(dpP0, 109)
        dpP0.X = FSideHip.X - 4
        dpP0.Y = FSideHip.Y - 3
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 113)
        dpP0.X = 0
        dpP0.Y = -4
        Call SeparatePieces(109, dpP0)
        ' Piece 113 is offset left by half the front hip.
        dpP0.X = -(FHip / 2)
        dpP0.Y = -4
        Call SeparatePieces(113, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front view with a panel line from the side hip toward CF, shaped by PanelStyle,
    ''' then the hem from CF to the panel, and hands the four panel corners to SidePanelInsert.
    ''' </summary>
    Friend Sub DressSideInsertSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(gdpFSideWaist, FSideHip)
                Case Else
                    Call AddArcBP(gdpFSideWaist, FMidHip, FSideHip)
            End Select

            Call FilledRectangleMarking(FSideHip)
            ' Every style puts the panel corner P0R a third of the front hip in from the side;
            ' side X -10 with FHip 10 gives X about -6.67. Curved keeps it at hip level with a
            ' straight line, Contoured drops it 3 and joins with an arc through a point 0.25 in
            ' from the hip, and any other style drops it 3 with a straight line. CenterPt0 is the
            ' hem corner straight below.
            Select Case udtStyle.PanelStyle
                Case CConstants.CPanelStyle_Curved
                    P0R.X = FSideHip.X + FHip / 3
                    P0R.Y = FSideHip.Y
                    CenterPt0.X = P0R.X
                    CenterPt0.Y = FSideHem.Y
                    Call AddLineBP(FSideHip, P0R)
                    Call AddLineBP(P0R, CenterPt0)
                Case CConstants.CPanelStyle_Contoured
                    P0R.X = FSideHip.X + FHip / 3
                    P0R.Y = FSideHip.Y - 3
                    CenterPt0.X = P0R.X
                    CenterPt0.Y = FSideHem.Y
                    dpP0.X = FSideHip.X + 0.25
                    dpP0.Y = FSideHip.Y
                    Call AddArcBP(FSideHip, dpP0, P0R)
                    Call AddLineBP(P0R, CenterPt0)
                Case Else
                    P0R.X = FSideHip.X + FHip / 3
                    P0R.Y = FSideHip.Y - 3
                    CenterPt0.X = P0R.X
                    CenterPt0.Y = FSideHem.Y
                    Call AddLineBP(FSideHip, P0R)
                    Call AddLineBP(P0R, CenterPt0)
            End Select

            ' The circle mark flags the panel corner for matching.
            Call CircleMarking(P0R)

            ' The skirt hem stops at the panel's hem corner, and SidePanelInsert gets the hip,
            ' side hem, top corner and hem corner of the panel.
            Call SkirtFrontHemShapes(CfHem, CenterPt0)
            Call SidePanelInsert(FSideHip, FSideHem, P0R, CenterPt0)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart: the panel corner P0L lies BHip / 3 toward CB from the back side hip, and
    ''' the hem runs from CbHem to the corner below it. There is no Try block.
    ''' </summary>
    Friend Sub DressSideInsertSkirtBack()

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(gdpBSideWaist, BSideHip)
            Case Else
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                Call AddArcBP(gdpBSideWaist, BMidHip, BSideHip)
        End Select
        Call FilledRectangleMarking(BSideHip)
        ' The same three panel styles as the front, mirrored; the contoured arc passes a point
        ' 0.25 toward CB from the hip.
        Select Case udtStyle.PanelStyle
            Case CConstants.CPanelStyle_Curved
                P0L.X = BSideHip.X - BHip / 3
                P0L.Y = BSideHip.Y
                CenterPt1.X = P0L.X
                CenterPt1.Y = BSideHem.Y
                Call AddLineBP(BSideHip, P0L)
                Call AddLineBP(P0L, CenterPt1)
            Case CConstants.CPanelStyle_Contoured
                P0L.X = BSideHip.X - BHip / 3
                P0L.Y = BSideHip.Y - 3
                CenterPt1.X = P0L.X
                CenterPt1.Y = BSideHem.Y
                dpP0.X = BSideHip.X - 0.25
                dpP0.Y = BSideHip.Y
                Call AddArcBP(BSideHip, dpP0, P0L)
                Call AddLineBP(P0L, CenterPt1)
            Case Else
                P0L.X = BSideHip.X - BHip / 3
                P0L.Y = BSideHip.Y - 3
                CenterPt1.X = P0L.X
                CenterPt1.Y = BSideHem.Y
                Call AddLineBP(BSideHip, P0L)
                Call AddLineBP(P0L, CenterPt1)
        End Select
        Call CircleMarking(P0L)

        Call SkirtBackHemShapes(CbHem, CenterPt1)
    End Sub

    ''' <summary>
    ''' Marks a godet slit at CF and draws one straight slit half way between CF and side, both
    ''' measured from CfWaistPt as left by earlier subs, then passes their points to
    ''' CenterPointedGodet and SidePointedGodet.
    ''' </summary>
    Friend Sub DressGodetInsertStraightSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)

            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            dYokeDepth = udtSetting.LYokeDepth
            ' Center slit: apex CenterPt0 on CF at dYokeDepth / 2 + 1 below the waist, edge
            ' CenterPt1 half a PleatWidth left at dYokeDepth / 2, and CenterHemPt0 below that edge
            ' at hem level.
            CenterPt0.X = CfWaistPt.X
            CenterPt0.Y = CfWaistPt.Y - ((dYokeDepth / 2) + 1)
            CenterPt1.X = CfWaistPt.X - (udtSetting.PleatWidth / 2)
            CenterPt1.Y = CfWaistPt.Y - (dYokeDepth / 2)
            CenterHemPt0.X = CfWaistPt.X - (udtSetting.PleatWidth / 2)
            CenterHemPt0.Y = CfHem.Y
            ' Side slit centered at FSideHip.X / 2, edges PleatWidth / 2 either side at dYokeDepth
            ' below the waist and apex SidePt2 1 below them. With waist Y 0, dYokeDepth 8,
            ' PleatWidth 4 and FSideHip.X -10: edges at X -3 and -7 on Y -8, apex (-5, -9), hem
            ' points at -3 and -7.
            SidePt0.X = (FSideHip.X / 2) + (udtSetting.PleatWidth / 2)
            SidePt0.Y = CfWaistPt.Y - dYokeDepth
            SidePt1.X = (FSideHip.X / 2) - (udtSetting.PleatWidth / 2)
            SidePt1.Y = CfWaistPt.Y - dYokeDepth
            SidePt2.X = FSideHip.X / 2
            SidePt2.Y = CfWaistPt.Y - (dYokeDepth + 1)
            SideHemPt0.X = (FSideHip.X / 2) + (udtSetting.PleatWidth / 2)
            SideHemPt0.Y = CfHem.Y
            SideHemPt1.X = (FSideHip.X / 2) - (udtSetting.PleatWidth / 2)
            SideHemPt1.Y = CfHem.Y
            ' Contoured moves the center apex to 1 above CenterPt1 and marks an arc from CenterPt1
            ' to it, passing the point a quarter of the way along the full arc toward the mirror
            ' edge at +PleatWidth / 2; the side slit gets an arc top through a point 1 above its
            ' edges instead of a V.
            Select Case udtStyle.PanelStyle
                Case CConstants.CPanelStyle_Contoured
                    CenterPt0.X = CfWaistPt.X
                    CenterPt0.Y = CenterPt1.Y + 1
                    dpP0.X = CfWaistPt.X + (udtSetting.PleatWidth / 2)
                    dpP0.Y = CenterPt1.Y
                    LegLength = LENGTHOFARC(CenterPt1, CenterPt0, dpP0)
                    Call LocatePtArc(CenterPt1, CenterPt0, dpP0, LegLength / 4, dpP0)
                    Call DrawArcMarkings(CenterPt1, dpP0, CenterPt0)
                    Call DrawMarkings(CenterPt1, CenterHemPt0)
                    Call DrawDiamondMarking(CenterPt0)
                    Call RectangleMarking(CenterPt1)
                    Call RectangleMarking(CenterHemPt0)

                    dpP0.X = SidePt2.X
                    dpP0.Y = SidePt1.Y + 1
                    Call AddArcBP(SidePt0, dpP0, SidePt1)
                    Call AddLineBP(SidePt0, SideHemPt0)
                    Call AddLineBP(SidePt1, SideHemPt1)
                    Call FilledCircleMarking(SidePt0)
                    Call FilledCircleMarking(SidePt1)
                    Call FilledCircleMarking(SideHemPt0)
                    Call FilledCircleMarking(SideHemPt1)
                ' Any other style keeps pointed tops: marking lines from the center apex to the
                ' hem and a V joining the side slit edges at SidePt2.
                Case Else
                    Call DrawMarkings(CenterPt0, CenterPt1)
                    Call DrawMarkings(CenterPt1, CenterHemPt0)
                    Call DrawDiamondMarking(CenterPt0)
                    Call RectangleMarking(CenterPt1)
                    Call RectangleMarking(CenterHemPt0)
                    Call AddLineBP(SidePt0, SidePt2)
                    Call AddLineBP(SidePt1, SidePt2)
                    Call AddLineBP(SidePt0, SideHemPt0)
                    Call AddLineBP(SidePt1, SideHemPt1)
                    Call FilledCircleMarking(SidePt0)
                    Call FilledCircleMarking(SidePt1)
                    Call FilledCircleMarking(SideHemPt0)
                    Call FilledCircleMarking(SideHemPt1)
            End Select
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(gdpFSideWaist, FSideHip)
                Case Else
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 0.25
                    Call AddArcBP(gdpFSideWaist, FMidHip, FSideHip)
            End Select
            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)
            ' The hem is split around the side slit: from the CF hem to its inner edge, then from
            ' its outer edge to the side hem.
            Call AddLineBP(CfHem, SideHemPt0)
            Call AddLineBP(SideHemPt1, FSideHem)

            ' The godet builders receive the same points that placed the slits on the skirt.
            Call CenterPointedGodet(CenterPt0, CenterPt1, CenterHemPt0, CfHem)
            Call SidePointedGodet(SidePt0, SidePt1, SidePt2, SideHemPt0, SideHemPt1)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart with the side slit centered BHip / 2 toward CB from the back side hip and
    ''' CbWaistPt used as left by earlier subs; it draws the side slit and outline and separates
    ''' piece 112 at the standard back offset. There is no Try block.
    ''' </summary>
    Friend Sub DressGodetInsertStraightSkirtBack()
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        dYokeDepth = udtSetting.LYokeDepth
        ' Center points mirror the front with +PleatWidth / 2; the side slit center is BSideHip.X
        ' - BHip / 2, e.g. BSideHip.X -9 and BHip 11 give -14.5 with edges at -16.5 and -12.5 for
        ' PleatWidth 4.
        CenterPt0.X = CbWaistPt.X
        CenterPt0.Y = CbWaistPt.Y - (dYokeDepth / 2) - 1
        CenterPt1.X = CbWaistPt.X + (udtSetting.PleatWidth / 2)
        CenterPt1.Y = CbWaistPt.Y - (dYokeDepth / 2)
        CenterHemPt0.X = CbWaistPt.X + (udtSetting.PleatWidth / 2)
        CenterHemPt0.Y = CbHem.Y
        SidePt0.X = BSideHip.X - (BHip / 2) - (udtSetting.PleatWidth / 2)
        SidePt0.Y = CbWaistPt.Y - dYokeDepth
        SidePt1.X = BSideHip.X - (BHip / 2) + (udtSetting.PleatWidth / 2)
        SidePt1.Y = CbWaistPt.Y - dYokeDepth
        SidePt2.X = BSideHip.X - (BHip / 2)
        SidePt2.Y = CbWaistPt.Y - (dYokeDepth + 1)
        SideHemPt0.X = BSideHip.X - (BHip / 2) - (udtSetting.PleatWidth / 2)
        SideHemPt0.Y = CbHem.Y
        SideHemPt1.X = BSideHip.X - (BHip / 2) + (udtSetting.PleatWidth / 2)
        SideHemPt1.Y = CbHem.Y
        Select Case udtStyle.PanelStyle
            Case CConstants.CPanelStyle_Contoured
                CenterPt0.X = CbWaistPt.X
                CenterPt0.Y = CenterPt1.Y + 1
                dpP0.X = CbWaistPt.X - (udtSetting.PleatWidth / 2)
                dpP0.Y = CenterPt1.Y
                LegLength = LENGTHOFARC(CenterPt1, CenterPt0, dpP0)
                Call LocatePtArc(CenterPt1, CenterPt0, dpP0, LegLength / 4, dpP0)
                dpP0.X = SidePt2.X
                dpP0.Y = SidePt1.Y + 1
                Call AddArcBP(SidePt0, dpP0, SidePt1)
                Call AddLineBP(SidePt0, SideHemPt0)
                Call AddLineBP(SidePt1, SideHemPt1)
                Call FilledCircleMarking(SidePt0)
                Call FilledCircleMarking(SidePt1)
                Call FilledCircleMarking(SideHemPt0)
                Call FilledCircleMarking(SideHemPt1)
            Case Else
                Call AddLineBP(SidePt0, SidePt2)
                Call AddLineBP(SidePt1, SidePt2)
                Call AddLineBP(SidePt0, SideHemPt0)
                Call AddLineBP(SidePt1, SideHemPt1)
                Call FilledCircleMarking(SidePt0)
                Call FilledCircleMarking(SidePt1)
                Call FilledCircleMarking(SideHemPt0)
                Call FilledCircleMarking(SideHemPt1)
        End Select
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(gdpBSideWaist, BSideHip)
            Case Else
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                Call AddArcBP(gdpBSideWaist, BMidHip, BSideHip)
        End Select
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        Call AddLineBP(CbHem, SideHemPt0)
        Call AddLineBP(SideHemPt1, BSideHem)

        ' GetSeparatePiecesBackOffset fills dpP0 with the offset used for back pieces.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Splits the front at half the yoke depth below the waist into an upper piece (101) and a
    ''' lower flared piece (102); the lower piece is drafted right of CF from the side points
    ''' mirrored across X = 0, with its side turned 20 degrees.
    ''' </summary>
    Friend Sub DressFlaredHipYokeFront()

        Dim A1 As Point2d = New Point2d
        Dim B1 As Point2d = New Point2d
        Dim C1 As Point2d = New Point2d
        Dim D1 As Point2d = New Point2d
        Dim E1 As Point2d = New Point2d
        Dim dShift As Double = 0

        Try

            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            ' dShift is half the yoke depth; the upper piece's lower edge sits that far below the
            ' waist, e.g. 4 for LYokeDepth 8.
            dShift = udtSetting.LYokeDepth / 2

            FSideWaist.X = gdpFSideWaist.X
            FSideWaist.Y = gdpFSideWaist.Y - dShift
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            CfWaistPt.X = 0
            CfWaistPt.Y = 0
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - dShift
            ' gdFYokeLength takes the distance from CF at the seam height to the lowered side
            ' point; this module does not read it again.
            gdFYokeLength = LINELENGTH(dpP0, FSideWaist)

            'Side
            A1.X = -FSideWaist.X
            A1.Y = FSideWaist.Y
            ' A1, B1 and C1 mirror the lowered side waist, side hip and side hem across X = 0; D1
            ' and E1 close the lower piece a quarter of the front hip back toward CF. Side hem X
            ' -10 with FHip 10 gives C1.X 10 and D1.X 7.5.
            B1.X = -FSideHip.X
            B1.Y = FSideHip.Y
            C1.X = -FSideHem.X
            C1.Y = FSideHem.Y

            D1.X = C1.X - FHip / 4
            D1.Y = FSideHem.Y
            E1.X = D1.X
            E1.Y = FSideHip.Y

            'Center Front
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FWaist)
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - dShift
            Call DrawCF(CfWaistPt, dpP0)
            Call AddLineBP(gdpFSideWaist, FSideWaist)
            dpP0.X = CfWaistPt.X
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(FSideWaist, dpP0)
            'Center Front 

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)
            ' Skirt layer: CF is marked from the hip line to the hem, and the hip and hem lines
            ' run from the side seam across to E1 and D1.
            dpP0.X = CfWaistPt.X
            dpP0.Y = E1.Y

            dpP1.X = CfWaistPt.X
            dpP1.Y = D1.Y
            Call DrawCF(dpP0, dpP1)
            Call AddLineBP(FSideHip, E1)
            Call RectangleMarking(E1)
            Call AddLineBP(D1, E1)
            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)
            Call AddLineBP(FSideHem, D1)

            ' The inside layer carries the lower piece: the lowered side waist joined to its
            ' mirror A1 forms its top, and the hip line and D1–E1 edge are repeated.
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FInside)
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - dShift
            dpP1.X = CfWaistPt.X
            dpP1.Y = E1.Y
            Call DrawCF(dpP0, dpP1)
            Call AddLineBP(FSideWaist, FSideHip)
            Call AddLineBP(FSideWaist, A1)
            Call AddLineBP(FSideHip, E1)
            Call RectangleMarking(E1)
            Call AddLineBP(D1, E1)

            ' The flare turns C1 by 20 degrees about A1 at unchanged length; B1 is then placed
            ' again HipDepth / 2 down the new A1–C1 line, and the hem becomes an arc from D1
            ' through a point 0.25 right of it to the turned C1.
            dAngle = DEG2RAD(20)
            LegLength = LINELENGTH(A1, C1)
            Call LinePt(A1, C1, LegLength, dAngle, C1)
            Call AddLineBP(A1, C1)
            Call Locate(A1, C1, udtSetting.HipDepth / 2, B1)
            Call FilledRectangleMarking(B1)
            dpP0.X = D1.X + 0.25
            dpP0.Y = D1.Y
            Call AddArcBP(D1, dpP0, C1)

            ' Seams go on the upper piece 101 and the lower piece 102 only when SeamAll is
            ' positive.
            If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

            dpP0.X = -6
            dpP0.Y = FSideWaist.Y - 1
            gsPieceName = "Upper Skirt Front"
            Call DrawText(dpP0, 101)
            dpP0.X = -6
            dpP0.Y = FSideHip.Y - 1
            gsPieceName = "Lower Skirt Front"
            Call DrawText(dpP0, 102)
            dpP0.X = 4
            dpP0.Y = -4
            Call SeparatePieces(101, dpP0)
            dpP0.X = 0
            dpP0.Y = -8
            Call SeparatePieces(102, dpP0)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart drafted toward more negative X from CB: A1 comes from Locate with a
    ''' negative length, B1 and C1 sit one back hip width beyond CB, and C1 turns by -20 degrees.
    ''' There is no Try block.
    ''' </summary>
    Friend Sub DressFlaredHipYokeBack()
        Dim A1 As Point2d = New Point2d
        Dim B1 As Point2d = New Point2d
        Dim C1 As Point2d = New Point2d
        Dim D1 As Point2d = New Point2d
        Dim E1 As Point2d = New Point2d

        Dim dShift As Double = 0

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        dShift = udtSetting.LYokeDepth / 2
        BSideWaist.X = gdpBSideWaist.X
        BSideWaist.Y = gdpBSideWaist.Y - dShift
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dShift
        gdBYokeLength = LINELENGTH(dpP0, BSideWaist)

        'Side
        dpP0.X = CbWaistPt.X
        dpP0.Y = BSideWaist.Y
        ' LegLength is the CB-to-side distance at seam height; passing its negative to Locate aims
        ' A1 away from BSideWaist, on the far side of CB.
        LegLength = LINELENGTH(BSideWaist, dpP0)
        Call Locate(dpP0, BSideWaist, -LegLength, A1)
        B1.X = -(gdBodyWidth + BHip)
        B1.Y = BSideHip.Y
        C1.X = B1.X
        C1.Y = BSideHem.Y
        D1.X = C1.X + BHip / 4
        D1.Y = BSideHem.Y
        E1.X = D1.X
        E1.Y = BSideHip.Y

        'Center Back
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BWaist)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dShift
        Call DrawCB(CbWaistPt, dpP0)
        Call AddLineBP(gdpBSideWaist, BSideWaist)
        dpP0.X = CbWaistPt.X
        dpP0.Y = BSideWaist.Y
        Call AddLineBP(BSideWaist, dpP0)
        'Center Back

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)
        dpP0.X = CbWaistPt.X
        dpP0.Y = E1.Y

        dpP1.X = CbWaistPt.X
        dpP1.Y = D1.Y
        Call DrawCB(dpP0, dpP1)
        Call AddLineBP(BSideHip, E1)
        Call RectangleMarking(E1)
        Call AddLineBP(D1, E1)

        Call FilledRectangleMarking(BSideHip)
        Call AddLineBP(BSideHip, BSideHem)
        Call AddLineBP(BSideHem, D1)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BInside)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dShift
        dpP1.X = CbWaistPt.X
        dpP1.Y = E1.Y
        Call DrawCB(dpP0, dpP1)
        Call AddLineBP(BSideWaist, BSideHip)
        Call AddLineBP(BSideWaist, A1)
        Call AddLineBP(BSideHip, E1)
        Call RectangleMarking(E1)
        Call AddLineBP(D1, E1)

        dAngle = DEG2RAD(20)
        LegLength = LINELENGTH(A1, C1)
        Call LinePt(A1, C1, LegLength, -dAngle, C1)
        Call AddLineBP(A1, C1)
        Call Locate(A1, C1, udtSetting.HipDepth / 2, B1)
        Call FilledRectangleMarking(B1)
        dpP0.X = D1.X - 0.25
        dpP0.Y = D1.Y
        Call AddArcBP(D1, dpP0, C1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(107, colUCBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BSideWaist.Y - 1
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 107)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BSideHip.Y - 1
        gsPieceName = "Lower Skirt Back"
        Call DrawText(dpP0, 105)
        dpP0.X = gdBackXOffset
        dpP0.Y = -8
        Call SeparatePieces(105, dpP0)
        ' Piece 107 is offset 4 further left than piece 105.
        dpP0.X = gdBackXOffset - 4
        dpP0.Y = -4
        Call SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a front with a yoke seam and three knife pleats opened into the skirt below it. Pleat
    ''' tops sit at quarters of the yoke seam and of the hem arc, each pleat opens by twice
    ''' PleatWidth, and later pleats shift by the earlier openings, so the side moves out by six
    ''' PleatWidths. Piece 101.
    ''' </summary>
    Friend Sub DressSidePleatsSkirtFront()

        Try
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' The side hem starts straight below the hip at CF hem level before the flare is
            ' applied.
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y

            CfYokePt.X = 0
            CfYokePt.Y = -2
            ' SsYokePt is the side end of the yoke seam: LYokeDepth straight below the side waist
            ' for a closed fit, otherwise LYokeDepth along the side curve, with FMidHip moved to
            ' 0.25 above it for the waist-to-yoke arc.
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    SsYokePt.X = gdpFSideWaist.X
                    SsYokePt.Y = gdpFSideWaist.Y - udtSetting.LYokeDepth
                Case Else
                    Call LocatePtArc(gdpFSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, SsYokePt)
                    FMidHip.X = SsYokePt.X
                    FMidHip.Y = SsYokePt.Y + 0.25
            End Select

            ' INCHtoRAD turns HemFlare into an angle, and FSideHem is swung by -dAngle about
            ' FSideHip at its unchanged length.
            dAngle = INCHtoRAD(FSideHip, FSideHem, udtSetting.HemFlare)
            LegLength = LINELENGTH(FSideHip, FSideHem)
            Call LinePt(FSideHip, FSideHem, LegLength, -dAngle, FSideHem)

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FWaist)
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(gdpFSideWaist, SsYokePt)
                Case Else
                    Call AddArcBP(gdpFSideWaist, FMidHip, SsYokePt)
            End Select

            Call AddLineBP(CfYokePt, SsYokePt)
            If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 1)

            ' Pleat tops at 1/4, 1/2 and 3/4 of the yoke seam.
            LegLength = LINELENGTH(CfYokePt, SsYokePt)
            Call Locate(CfYokePt, SsYokePt, LegLength / 4, P0R)
            Call LocateMid(CfYokePt, SsYokePt, P1R)
            Call Locate(SsYokePt, CfYokePt, LegLength / 4, P2R)

            ' Each pleat is 2 * PleatWidth wide and is first shifted by the openings before it.
            ' With PleatWidth 1 and tops at X -2, -4, -6 on a seam to X -8: P0 spans -2 to -4, P1
            ' -6 to -8, P2 -10 to -12, and SsYokePt later moves to -14.
            P0L.X = P0R.X - (udtSetting.PleatWidth * 2)
            P0L.Y = P0R.Y
            P1R.X = P1R.X - (udtSetting.PleatWidth * 2)
            P1L.X = P1R.X - (udtSetting.PleatWidth * 2)
            P1L.Y = P1R.Y
            P2R.X = P2R.X - (udtSetting.PleatWidth * 4)
            P2L.X = P2R.X - (udtSetting.PleatWidth * 2)
            P2L.Y = P2R.Y
            Call LocateMid(P0R, P0L, P0Center)
            Call LocateMid(P1R, P1L, P1Center)
            Call LocateMid(P2R, P2L, P2Center)

            ' The same three openings are laid on the hem, measured along the arc from CfHem
            ' through a point 0.25 left of it to FSideHem.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            LegLength = LENGTHOFARC(CfHem, dpP1, FSideHem)
            Call LocatePtArc(CfHem, dpP1, FSideHem, LegLength / 4, P3R)
            Call LocateMidArc(CfHem, dpP1, FSideHem, P4R)
            Call LocatePtArc(FSideHem, dpP1, CfHem, LegLength / 4, P5R)

            P3L.X = P3R.X - (udtSetting.PleatWidth * 2)
            P3L.Y = P3R.Y
            P4R.X = P4R.X - (udtSetting.PleatWidth * 2)
            P4L.X = P4R.X - (udtSetting.PleatWidth * 2)
            P4L.Y = P4R.Y
            P5R.X = P5R.X - (udtSetting.PleatWidth * 4)
            P5L.X = P5R.X - (udtSetting.PleatWidth * 2)
            P5L.Y = P5R.Y
            Call LocateMid(P3R, P3L, P3Center)
            Call LocateMid(P4R, P4L, P4Center)
            Call LocateMid(P5R, P5L, P5Center)

            ' Side seam and side hem shift by the total opening of 6 * PleatWidth.
            SsYokePt.X = SsYokePt.X - (udtSetting.PleatWidth * 6)
            FSideHem.X = FSideHem.X - (udtSetting.PleatWidth * 6)

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FInside)

            ' Center seams are drawn from CfYokePt on the inside layer, and iLayerNum and
            ' colLayerColor are fetched again right after for the pleat lines.
            Call DropSkirtFrontSeams(CfYokePt, CfHem, iLayerNum, colLayerColor)

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FInside)

            ' For each pleat FindInt takes the line from the next pleat's right edge (or the side
            ' point) back to this pleat's left edge together with the pleat center line, and its
            ' result replaces the top center; the top edge then dips from the right edge to that
            ' point and back up.
            Call FindInt(P1R, P0L, P0Center, P3Center, P0Center)
            Call AddLineBP(CfYokePt, P0R)
            Call AddLineBP(P0Center, P0R)
            Call AddLineBP(P0Center, P1R)
            Call DrawPleatCenter(P0Center, P3Center)
            Call DrawMarkings(P0R, P3R)
            Call DrawMarkings(P0L, P3L)

            Call FindInt(P2R, P1L, P1Center, P4Center, P1Center)
            Call AddLineBP(P1R, P1Center)
            Call AddLineBP(P1Center, P2R)
            Call DrawPleatCenter(P1Center, P4Center)
            Call DrawMarkings(P1R, P4R)
            Call DrawMarkings(P1L, P4L)

            Call FindInt(P2L, SsYokePt, P2Center, P5Center, P2Center)
            Call AddLineBP(P2Center, SsYokePt)
            Call AddLineBP(P2R, P2Center)
            Call DrawMarkings(P2R, P5R)
            Call DrawMarkings(P2L, P5L)
            Call DrawPleatCenter(P2Center, P5Center)

            ' The hem edge carries the three openings, running along the pleat edges and ending at
            ' the moved side hem.
            Call AddLineBP(SsYokePt, FSideHem)
            Call AddLineBP(CfHem, P3R)
            Call AddLineBP(P3R, P3L)
            Call AddLineBP(P3L, P4R)
            Call AddLineBP(P4R, P4L)
            Call AddLineBP(P4L, P5R)
            Call AddLineBP(P5R, P5L)
            Call AddLineBP(P5L, FSideHem)
            ' FSideHip moves by the same 6 * PleatWidth after drawing, so later readers of the
            ' shared point see the widened side.
            FSideHip.X = FSideHip.X - (udtSetting.PleatWidth * 6)

            Call FilledRectangleMarking(SsYokePt)

            ' gdFHemline is the hem arc length plus gdFHemlineExt; the arc reuses dpP1 from the
            ' hem step.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
            dpP0.X = -4
            dpP0.Y = CfYokePt.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, 101)
            dpP0.X = 0
            dpP0.Y = -8
            Call SeparatePieces(101, dpP0)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Back counterpart without pleats: a yoke seam arc from CB to the side, the flared side seam,
    ''' a curved hem and piece 107. There is no Try block.
    ''' </summary>
    Friend Sub DressSidePleatsSkirtBack()

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0
        CbYokePt.X = CbWaistPt.X
        ' The back yoke seam starts on CB 2 below the hip line rather than at a fixed height.
        CbYokePt.Y = BSideHip.Y - 2

        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                SsYokePt.X = gdpBSideWaist.X
                SsYokePt.Y = gdpBSideWaist.Y - udtSetting.LYokeDepth
            Case Else
                Call LocatePtArc(gdpBSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, SsYokePt)
                BMidHip.X = SsYokePt.X
                BMidHip.Y = SsYokePt.Y + 0.25
        End Select

        ' The flare angle is computed from BSideWaist to BSideHem, while the swing is about
        ' BSideHip at the hip-to-hem length, with +dAngle because the back side lies toward larger
        ' X.
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(BSideHip, BSideHem)
        Call LinePt(BSideHip, BSideHem, LegLength, dAngle, BSideHem)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BWaist)
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(gdpBSideWaist, SsYokePt)
            Case Else
                Call AddArcBP(gdpBSideWaist, BMidHip, SsYokePt)
        End Select

        ' The yoke seam is an arc from CB through a point 2 toward the side at the same height.
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbYokePt.Y
        Call AddArcBP(CbYokePt, dpP1, SsYokePt)

        If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 1)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BInside)
        Call DressDropSkirtBackSeams(CbYokePt, CbHem, iLayerNum, colLayerColor)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BInside)
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbYokePt.Y
        Call AddArcBP(CbYokePt, dpP1, SsYokePt)
        Call AddLineBP(SsYokePt, BSideHem)

        Call FilledRectangleMarking(SsYokePt)

        'Hem
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        ' gdBHemline is the back hem arc length plus gdBHemlineExt.
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' The flared hem allowance and the seams for 107 are drawn only when SeamAll is positive.
        If udtSetting.SeamAll > 0 Then
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, -udtSetting.FinLength)
            Call AddSeams(107, colUCBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbYokePt.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 107)
        ' dpP0 takes the standard back offset, and its Y is then forced to -8.
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = -8
        Call SeparatePieces(107, dpP0)
    End Sub


    ''' <summary>
    ''' Draws a front yoke whose lower edge dips to two panel seam points, with arcs or straight
    ''' lines as PanelStyle chooses, and passes the panel between those points to DecoGodet. It also
    ''' limits LFDartLength to fit inside the yoke.
    ''' </summary>
    Friend Sub DressEightPanelSkirtFront()
        Dim dShift As Double = 0

        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            CfWaistPt.Y = 0
            ' dShift = FHip / 6 is how far the yoke edge rises above its low points at CF, between
            ' the panel seams and at the side.
            dShift = FHip / 6

            ' FSideHip.Y is reused as the yoke's lowest line, LYokeDepth below the waist at Y 0.
            FSideHip.Y = CfWaistPt.Y - udtSetting.LYokeDepth

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' A dart that reaches the yoke depth is cut to one less, e.g. LYokeDepth 6 and
            ' LFDartLength 7 give 5; this rewrites the shared setting.
            If udtSetting.LFDartLength >= udtSetting.LYokeDepth Then udtSetting.LFDartLength = udtSetting.LYokeDepth - 1

            ' Panel seams sit a quarter hip in from CF and from the side; with FHip 12 and side X
            ' -12: P0.X -3, P1.X -9, and P1Center at (-6, yoke line + 2).
            P0.X = CfWaistPt.X - (FHip / 4)
            P0.Y = FSideHip.Y
            P1.X = FSideHip.X + (FHip / 4)
            P1.Y = FSideHip.Y

            P1Center.X = CfWaistPt.X - (FHip / 2)
            P1Center.Y = FSideHip.Y + dShift

            ' dpP0 mirrors P0 across CF so the arc P0–CfYokePt–dpP0 is symmetric; P0Center, a
            ' quarter of its length from P0, is the middle point of the contoured arc to CF.
            dpP0.X = CfWaistPt.X + (FHip / 4)
            dpP0.Y = FSideHip.Y
            CfYokePt.X = CfWaistPt.X
            CfYokePt.Y = FSideHip.Y + dShift

            LegLength = LENGTHOFARC(P0, CfYokePt, dpP0)
            Call LocatePtArc(P0, CfYokePt, dpP0, LegLength / 4, P0Center)

            ' SsYokePt sits dShift above the yoke line at the side: straight for a closed fit,
            ' otherwise along the side curve, with FMidHip moved to dShift + 0.25 along that curve
            ' for the waist arc.
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    SsYokePt.X = gdpFSideWaist.X
                    SsYokePt.Y = FSideHip.Y + dShift
                Case Else
                    Call LocatePtArc(FSideHip, FMidHip, gdpFSideWaist, dShift, SsYokePt)

                    Call LocatePtArc(FSideHip, FMidHip, SsYokePt, dShift + 0.25, FMidHip)
            End Select

            ' P2Center, dShift along the arc from P1 through SsYokePt to P1's mirror beyond the
            ' side, is the middle point of the contoured arc from P1 to the side.
            dpP0.X = FSideHip.X - (FHip / 4)
            dpP0.Y = FSideHip.Y
            LegLength = LENGTHOFARC(P1, SsYokePt, dpP0)
            Call LocatePtArc(P1, SsYokePt, dpP0, dShift, P2Center)
            'Mid Yoke Piece
            'The Center

            Select Case udtStyle.PanelStyle
                ' Contoured joins the points with arcs; any other style draws straight lines from
                ' CF down to P0, up to P1Center, down to P1 and up to SsYokePt.
                Case CConstants.CPanelStyle_Contoured
                    Call AddArcBP(P0, P0Center, CfYokePt)
                    Call AddArcBP(P0, P1Center, P1)
                    Call AddArcBP(P1, P2Center, SsYokePt)
                Case Else
                    Call AddLineBP(CfYokePt, P0)
                    Call AddLineBP(P0, P1Center)
                    Call AddLineBP(P1, P1Center)
                    Call AddLineBP(SsYokePt, P1)
            End Select

            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(gdpFSideWaist, SsYokePt)
                Case Else
                    Call AddArcBP(gdpFSideWaist, FMidHip, SsYokePt)
            End Select

            ' With seams on, CF gets seams at both the waist and the yoke ends.
            If udtSetting.SeamAll > 0 Then
                Call DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1)
                Call DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 1)
            End If

            ' DecoGodet receives P0, P1 and P1Center, with hem corners straight below P0 and P1.
            SideHemPt0.X = P0.X
            SideHemPt0.Y = CfHem.Y
            SideHemPt1.X = P1.X
            SideHemPt1.Y = CfHem.Y
            Call DecoGodet(P0, P1, P1Center, SideHemPt0, SideHemPt1)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart measured from CB at -gdBodyWidth toward larger X with BHip; it limits
    ''' LBDartLength the same way and draws the yoke edge and center seams. There is no Try block.
    ''' </summary>
    Friend Sub DressEightPanelSkirtBack()
        Dim dShift As Double = 0

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0
        dShift = BHip / 6

        BSideHip.Y = CbWaistPt.Y - udtSetting.LYokeDepth

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        If udtSetting.LBDartLength >= udtSetting.LYokeDepth Then udtSetting.LBDartLength = udtSetting.LYokeDepth - 1

        P0.X = CbWaistPt.X + (BHip / 4)
        P0.Y = BSideHip.Y
        P1.X = BSideHip.X - (BHip / 4)
        P1.Y = BSideHip.Y

        P1Center.X = CbWaistPt.X + (BHip / 2)
        P1Center.Y = BSideHip.Y + dShift

        dpP0.X = CbWaistPt.X - (BHip / 4)
        dpP0.Y = BSideHip.Y
        CbYokePt.X = CbWaistPt.X
        CbYokePt.Y = BSideHip.Y + dShift

        LegLength = LENGTHOFARC(P0, CbYokePt, dpP0)
        Call LocatePtArc(P0, CbYokePt, dpP0, LegLength / 4, P0Center)

        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                SsYokePt.X = gdpBSideWaist.X
                SsYokePt.Y = BSideHip.Y + dShift
            Case Else
                Call LocatePtArc(BSideHip, BMidHip, gdpBSideWaist, dShift, SsYokePt)

                Call LocatePtArc(BSideHip, BMidHip, SsYokePt, dShift + 0.25, BMidHip)
        End Select

        dpP0.X = BSideHip.X + (BHip / 4)
        dpP0.Y = BSideHip.Y
        LegLength = LENGTHOFARC(P1, SsYokePt, dpP0)
        Call LocatePtArc(P1, SsYokePt, dpP0, dShift, P2Center)
        'Mid Yoke Piece
        'The Center

        Select Case udtStyle.PanelStyle
            Case CConstants.CPanelStyle_Contoured
                Call AddArcBP(P0, P0Center, CbYokePt)
                Call AddArcBP(P0, P1Center, P1)
                Call AddArcBP(P1, P2Center, SsYokePt)
            Case Else
                Call AddLineBP(CbYokePt, P0)
                Call AddLineBP(P0, P1Center)
                Call AddLineBP(P1, P1Center)
                Call AddLineBP(SsYokePt, P1)
        End Select

        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(gdpBSideWaist, SsYokePt)
            Case Else
                Call AddArcBP(gdpBSideWaist, BMidHip, SsYokePt)
        End Select

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(CbWaistPt, udtSetting.SeamAll, True, 1)
            Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 1)
        End If
    End Sub

    ''' <summary>
    ''' Draws a front whose side hem is lowered by TrainLength and flared, with a yoke seam of two
    ''' arcs from CF and from a point half the knee depth down the side; DecoSideTrainFront then
    ''' draws the train skirt below it.
    ''' </summary>
    Friend Sub DressSideTrainSkirtFront()
        Try

            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            CfYokePt.X = 0
            CfYokePt.Y = -udtSetting.LYokeDepth
            ' The side hem drops TrainLength, then swings by the HemFlare angle about the side
            ' waist at its unchanged length.
            FSideHem.Y = FSideHem.Y - udtSetting.TrainLength

            dAngle = INCHtoRAD(gdpFSideWaist, FSideHem, udtSetting.HemFlare)
            LegLength = LINELENGTH(gdpFSideWaist, FSideHem)
            Call LinePt(gdpFSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

            ' SsYokePt sits KneeDepth / 2 down the flared side seam from the side waist.
            Call Locate(gdpFSideWaist, FSideHem, udtSetting.KneeDepth / 2, SsYokePt)

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FWaist)
            Call AddLineBP(gdpFSideWaist, SsYokePt)

            ' The yoke seam is two arcs meeting at the midpoint of CfYokePt–SsYokePt, each leaving
            ' its end through a point 0.25 outward.
            Call LocateMid(CfYokePt, SsYokePt, P0Center)

            dpP0.X = CfYokePt.X - 0.25
            dpP0.Y = CfYokePt.Y
            Call AddArcBP(CfYokePt, dpP0, P0Center)

            dpP0.X = SsYokePt.X + 0.25
            dpP0.Y = SsYokePt.Y
            Call AddArcBP(SsYokePt, dpP0, P0Center)

            If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 1)

            ' LegLength still holds the waist-to-hem side length from above, and
            ' DecoSideTrainFront uses it for a second swing.
            Call DecoSideTrainFront(SsYokePt, FSideHem)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub DressSideTrainSkirtBack()
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0
        CbYokePt.X = -gdBodyWidth
        CbYokePt.Y = -udtSetting.LYokeDepth
        BSideHem.Y = BSideHem.Y - udtSetting.TrainLength

        dAngle = INCHtoRAD(gdpBSideWaist, BSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(gdpBSideWaist, BSideHem)
        Call LinePt(gdpBSideWaist, BSideHem, LegLength, dAngle, BSideHem)

        Call Locate(gdpBSideWaist, BSideHem, udtSetting.KneeDepth / 2, SsYokePt)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BWaist)
        Call AddLineBP(gdpBSideWaist, SsYokePt)

        Call LocateMid(CbYokePt, SsYokePt, P0Center)

        dpP0.X = CbYokePt.X + 0.25
        dpP0.Y = CbYokePt.Y
        Call AddArcBP(CbYokePt, dpP0, P0Center)

        dpP0.X = SsYokePt.X - 0.25
        dpP0.Y = SsYokePt.Y
        Call AddArcBP(SsYokePt, dpP0, P0Center)

        If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 1)

        Call DecoSideTrainBack(SsYokePt, BSideHem)
    End Sub

    ''' <summary>
    ''' Draws the train skirt: center seams from CfYokePt, the two yoke arcs again as its top, a
    ''' side seam swung a further 10 degrees about the yoke point, and a hem of two arcs. It relies
    ''' on CfYokePt, P0Center, CfHem and LegLength as set by DressSideTrainSkirtFront; its
    ''' parameters shadow the module fields of the same names.
    ''' </summary>
    Private Sub DecoSideTrainFront(ByVal SsYokePt As Point2d, ByVal FSideHem As Point2d)
        Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)

        Call DropSkirtFrontSeams(CfYokePt, CfHem, iLayerNum, colLayerColor)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)

        dpP0.X = CfYokePt.X - 0.25
        dpP0.Y = CfYokePt.Y
        Call AddArcBP(CfYokePt, dpP0, P0Center)

        dpP0.X = SsYokePt.X + 0.25
        dpP0.Y = SsYokePt.Y
        Call AddArcBP(SsYokePt, dpP0, P0Center)

        ' The side hem swings by -10 degrees about SsYokePt using LegLength from the caller, the
        ' waist-to-hem length rather than the yoke-to-hem length.
        Call LinePt(SsYokePt, FSideHem, LegLength, -DEG2RAD(10), FSideHem)
        Call AddLineBP(SsYokePt, FSideHem)


        ' The hem is two arcs from CfHem and FSideHem meeting at their midpoint, each leaving its
        ' end through a point 0.25 outward.
        Call LocateMid(CfHem, FSideHem, P1Center)

        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, P1Center)

        dpP0.X = FSideHem.X + 0.25
        dpP0.Y = FSideHem.Y
        Call AddArcBP(FSideHem, dpP0, P1Center)

        ' Only the train piece 102 gets seams, a label and separation.
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        dpP0.X = CfWaistPt.X - 2
        dpP0.Y = CfYokePt.Y - 4
        gsPieceName = "Skirt Train Front"
        Call DrawText(dpP0, 102)
        dpP0.X = 0
        dpP0.Y = -4
        Call SeparatePieces(102, dpP0)
    End Sub

    ''' <summary>
    ''' Back counterpart with mirrored arcs, a +10 degree swing and piece 105 separated at
    ''' gdBackXOffset; it relies on the fields set by DressSideTrainSkirtBack.
    ''' </summary>
    Private Sub DecoSideTrainBack(ByVal SsYokePt As Point2d, ByVal BSideHem As Point2d)
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)

        Call DressDropSkirtBackSeams(CbYokePt, CbHem, iLayerNum, colLayerColor)

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)

        dpP0.X = CbYokePt.X + 0.25
        dpP0.Y = CbYokePt.Y
        Call AddArcBP(CbYokePt, dpP0, P0Center)

        dpP0.X = SsYokePt.X - 0.25
        dpP0.Y = SsYokePt.Y
        Call AddArcBP(SsYokePt, dpP0, P0Center)

        Call LinePt(SsYokePt, BSideHem, LegLength, DEG2RAD(10), BSideHem)
        Call AddLineBP(SsYokePt, BSideHem)


        Call LocateMid(CbHem, BSideHem, P1Center)

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y
        Call AddArcBP(CbHem, dpP0, P1Center)

        dpP0.X = BSideHem.X - 0.25
        dpP0.Y = BSideHem.Y
        Call AddArcBP(BSideHem, dpP0, P1Center)

        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbYokePt.Y - 4
        gsPieceName = "Skirt Train Back"
        Call DrawText(dpP0, 105)
        dpP0.X = gdBackXOffset
        dpP0.Y = -4
        Call SeparatePieces(105, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a front whose side flares out from a point below the dart position by a width
    ''' proportional to SkirtGathers, and marks the gathered span on the hip line.
    ''' </summary>
    Friend Sub DressGatheredSideSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)

            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' DartPt1 sits FDartPosition left of CF and 8 below CfWaistPt as left on entry; P0
            ' goes out from it by its distance to the side hip times SkirtGathers. Dart (-4, -8),
            ' side hip (-10, -8) and SkirtGathers 1.5 give LegLength 6 and P0.X = -4 - 9 = -13.
            DartPt1.X = -udtSetting.FDartPosition
            DartPt1.Y = CfWaistPt.Y - 8
            LegLength = LINELENGTH(DartPt1, FSideHip)
            P0.X = DartPt1.X - (LegLength * udtSetting.SkirtGathers)
            P0.Y = FSideHip.Y

            ' The side hem moves out to P0's X, so the side drops straight from P0.
            FSideHem.X = P0.X

            SsYokePt.X = FSideHip.X
            SsYokePt.Y = gdpFSideWaist.Y - udtSetting.LYokeDepth

            ' The side hip rises by 1 and the waist curve is drawn to it, with its arc point 0.75
            ' above the raised hip.
            FSideHip.Y = FSideHip.Y + 1
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.75

            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(gdpFSideWaist, FSideHip)
                Case Else
                    Call AddArcBP(gdpFSideWaist, FMidHip, FSideHip)
            End Select

            ' dpP0 lies below the dart on the original hip line; lines from it to the raised side
            ' hip and out to P0 bound the gathered span, marked with a circle and rectangles.
            dpP0.X = DartPt1.X
            dpP0.Y = P0.Y
            Call AddLineBP(dpP0, FSideHip)
            Call AddLineBP(dpP0, P0)

            Call CircleMarking(dpP0)
            Call FilledRectangleMarking(FSideHip)
            Call FilledRectangleMarking(P0)
            Call AddLineBP(P0, FSideHem)

            Call SkirtFrontHemShapes(CfHem, FSideHem)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart: the dart point lies BDartPosition toward the side from CB, and P0 goes
    ''' toward larger X. The DartPt1 filled by CalcOneBackSkirtDartPoint is replaced right after.
    ''' There is no Try block.
    ''' </summary>
    Friend Sub DressGatheredSideSkirtBack()

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        DartPt1.X = -(gdBodyWidth - udtSetting.BDartPosition)
        DartPt1.Y = CbWaistPt.Y - 8
        LegLength = LINELENGTH(DartPt1, BSideHip)
        P0.X = DartPt1.X + (LegLength * udtSetting.SkirtGathers)
        P0.Y = BSideHip.Y

        BSideHem.X = P0.X

        SsYokePt.X = BSideHip.X
        SsYokePt.Y = gdpBSideWaist.Y - udtSetting.LYokeDepth

        BSideHip.Y = BSideHip.Y + 1
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.75

        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(gdpBSideWaist, BSideHip)
            Case Else
                Call AddArcBP(gdpBSideWaist, BMidHip, BSideHip)
        End Select

        Call AddLineBP(P0, BSideHem)
        dpP0.X = DartPt1.X
        dpP0.Y = P0.Y
        Call AddLineBP(dpP0, BSideHip)
        Call AddLineBP(dpP0, P0)
        Call RectangleMarking(BSideHip)
        Call RectangleMarking(P0)
        Call CircleMarking(dpP0)
        Call SkirtBackHemShapes(CbHem, BSideHem)

    End Sub


    ''' <summary>
    ''' Draws the front yoke with a lower edge sloping from the side at hip depth down 4 more to CF,
    ''' and stores the drawn side length in udtSetting.LYokeDepth.
    ''' </summary>
    Friend Sub DressChevronSkirtYokeFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)

            Call GetHip(FHip, BHip)

            FSideWaist.X = gdpFSideWaist.X
            FSideWaist.Y = gdpFSideWaist.Y

            ' FSideHem lies one front hip width out at hip depth and CfHem 4 lower on CF, so the
            ' yoke's lower edge slopes down toward CF.
            FSideHem.X = -FHip
            FSideHem.Y = -udtSetting.HipDepth

            CfHem.X = 0
            CfHem.Y = -(udtSetting.HipDepth + 4)

            ' LYokeDepth is replaced by the length of the side line for a closed fit, or of the
            ' arc otherwise; side waist (-9, 0) to (-10, -8) gives about 8.06.
            ' DressChevronSkirtFront and DressChevronSkirtBack read this value.
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(FSideWaist, FSideHem)
                    udtSetting.LYokeDepth = LINELENGTH(FSideWaist, FSideHem)
                Case Else
                    FMidHip.X = FSideHem.X
                    FMidHip.Y = FSideHem.Y + 0.25

                    Call AddArcBP(FSideWaist, FMidHip, FSideHem)
                    udtSetting.LYokeDepth = LENGTHOFARC(FSideWaist, FMidHip, FSideHem)
            End Select
            Call AddLineBP(CfHem, FSideHem)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back yoke with the same slope, mirrored from CB at -gdBodyWidth; unlike the front it leaves
    ''' LYokeDepth unchanged. There is no Try block.
    ''' </summary>
    Friend Sub DressChevronSkirtYokeBack()
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)

        Call GetHip(FHip, BHip)

        BSideWaist.X = gdpBSideWaist.X
        BSideWaist.Y = gdpBSideWaist.Y

        CbHem.X = -gdBodyWidth
        CbHem.Y = -(udtSetting.HipDepth + 4)
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = -udtSetting.HipDepth

        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(BSideWaist, BSideHem)
            Case Else
                BMidHip.X = BSideHem.X
                BMidHip.Y = BSideHem.Y + 0.25
                Call AddArcBP(BSideWaist, BMidHip, BSideHem)
        End Select

        Call AddLineBP(CbHem, BSideHem)

    End Sub

    ''' <summary>
    ''' Draws one tier piece of the chevron skirt on the skirt layer: a top edge sloping from the
    ''' side down 4 to CF, a center seam to the fin's top-left and a sloping lower edge. It tags the
    ''' top line with a copy count and labels the cut count from NumTiers.
    ''' </summary>
    Friend Sub DressChevronSkirtFront()
        Dim dShift As Double = 0
        Dim FinTopLeft As Point2d = New Point2d
        Dim FinTopRight As Point2d = New Point2d
        Dim FinBottomRight As Point2d = New Point2d

        Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)
        Call GetHip(FHip, BHip)
        CfWaistPt.X = 0
        dShift = 0
        ' Top edge: side at FinLength - LYokeDepth and CF 4 lower; FinLength 10 and LYokeDepth 8
        ' give side Y 2 and CF Y -2.
        CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
        FSideWaist.X = -FHip

        FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        ' NumTiers picks the divisor for the lower edge, 1.5, 1.335 or 1.25 of the side Y, with CF
        ' again 4 lower; side Y 2 gives about 1.33, 1.50 or 1.6 at the side. Any other tier count
        ' leaves the fin points unassigned.
        Select Case udtStyle.NumTiers
            Case 1
                CfHem.X = 0
                CfHem.Y = FSideWaist.Y - 4


                FinTopLeft.X = 0
                FinTopLeft.Y = (FSideWaist.Y / 1.5) - 4
                FinBottomRight.X = -FHip
                FinBottomRight.Y = FSideWaist.Y


                FinTopRight.X = -FHip
                FinTopRight.Y = FSideWaist.Y / 1.5
            Case 2
                CfHem.X = 0
                CfHem.Y = FSideWaist.Y - 4


                FinTopLeft.X = 0
                FinTopLeft.Y = (FSideWaist.Y / 1.335) - 4
                FinBottomRight.X = -FHip
                FinBottomRight.Y = FSideWaist.Y


                FinTopRight.X = -FHip
                FinTopRight.Y = FSideWaist.Y / 1.335
            Case 3
                CfHem.X = 0
                CfHem.Y = FSideWaist.Y - 4


                FinTopLeft.X = 0
                FinTopLeft.Y = (FSideWaist.Y / 1.25) - 4
                FinBottomRight.X = -FHip
                FinBottomRight.Y = FSideWaist.Y


                FinTopRight.X = -FHip
                FinTopRight.Y = FSideWaist.Y / 1.25
        End Select
        ' Center seams run from CfWaistPt to FinTopLeft on the layer fetched at the start.
        Call SkirtYokeFrontSeams(CfWaistPt, FinTopLeft, iLayerNum, colLayerColor)
        Call AddLineBP(FSideWaist, CfWaistPt)
        ' Right after the top line is added, glEHandle0 is fetched and tagged with NumTiers + 1
        ' copies (2, 3 or 4); other tier counts add no tag.
        Select Case udtStyle.NumTiers
            Case 1
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 2)
            Case 2
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 3)
            Case 3
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 4)
        End Select

        Call AddLineBP(FSideWaist, FinTopRight)
        Call AddLineBP(FinTopLeft, FinTopRight)


        ' Seams for piece 102 pass False as the last argument, unlike most pieces in this module.
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, False)

        dpP0.X = CfWaistPt.X - 2
        dpP0.Y = CfWaistPt.Y - 1
        ' The label's cut count is NumTiers + 2, with "On Fold" for the on-fold closures; for any
        ' other NumTiers gsPieceName keeps its previous value.
        Select Case udtStyle.NumTiers
            Case 1
                Select Case udtStyle.UClosure
                    Case CConstants.CClosure_ZipperWithWaistbandOnFold, CConstants.CClosure_NoCenterSeamOnFold
                        gsPieceName = "Cut 3 On Fold"
                    Case Else
                        gsPieceName = "Cut 3"
                End Select
            Case 2
                Select Case udtStyle.UClosure
                    Case CConstants.CClosure_ZipperWithWaistbandOnFold, CConstants.CClosure_NoCenterSeamOnFold
                        gsPieceName = "Cut 4 On Fold"
                    Case Else
                        gsPieceName = "Cut 4"
                End Select
            Case 3
                Select Case udtStyle.UClosure
                    Case CConstants.CClosure_ZipperWithWaistbandOnFold, CConstants.CClosure_NoCenterSeamOnFold
                        gsPieceName = "Cut 5 On Fold"
                    Case Else
                        gsPieceName = "Cut 5"
                End Select
        End Select
        Call DrawTextToAngle(dpP0, 0)

        dpP0.X = 0
        ' The piece is moved down by the fin length plus 4.
        dpP0.Y = -(udtSetting.FinLength + 4)
        Call SeparatePieces(102, dpP0)
    End Sub

    ''' <summary>
    ''' Back tier counterpart from CB at -gdBodyWidth. Its label reads udtStyle.UClosure, not
    ''' BClosure, and chooses "On Fold" for every value except 1. There is no Try block.
    ''' </summary>
    Friend Sub DressChevronSkirtBack()
        Dim dShift As Double = 0
        Dim FinTopLeft As Point2d = New Point2d
        Dim FinTopRight As Point2d = New Point2d
        Dim FinBottomRight As Point2d = New Point2d

        Call GetHip(FHip, BHip)
        dShift = 0

        CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
        BSideWaist.X = -(gdBodyWidth - BHip)
        BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        Select Case udtStyle.NumTiers
            Case 1
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth
                CbHem.Y = BSideWaist.Y - 4


                FinTopLeft.X = -gdBodyWidth
                FinTopLeft.Y = (BSideWaist.Y / 1.5) - 4
                FinBottomRight.X = -(gdBodyWidth - BHip)
                FinBottomRight.Y = BSideWaist.Y


                FinTopRight.X = -(gdBodyWidth - BHip)
                FinTopRight.Y = BSideWaist.Y / 1.5
            Case 2
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth
                CbHem.Y = BSideWaist.Y - 4


                FinTopLeft.X = -gdBodyWidth
                FinTopLeft.Y = (BSideWaist.Y / 1.335) - 4
                FinBottomRight.X = -(gdBodyWidth - BHip)
                FinBottomRight.Y = BSideWaist.Y


                FinTopRight.X = -(gdBodyWidth - BHip)
                FinTopRight.Y = BSideWaist.Y / 1.335
            Case 3
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth
                CbHem.Y = BSideWaist.Y - 4


                FinTopLeft.X = -gdBodyWidth
                FinTopLeft.Y = (BSideWaist.Y / 1.25) - 4
                FinBottomRight.X = -(gdBodyWidth - BHip)
                FinBottomRight.Y = BSideWaist.Y


                FinTopRight.X = -(gdBodyWidth - BHip)
                FinTopRight.Y = BSideWaist.Y / 1.25
        End Select
        ' Here the layer is fetched after the geometry and before the seams.
        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)
        Call SkirtYokeBackSeams(CbWaistPt, FinTopLeft, iLayerNum, colLayerColor)
        Call AddLineBP(BSideWaist, CbWaistPt)
        Select Case udtStyle.NumTiers
            Case 1
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 2)
            Case 2
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 3)
            Case 3
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 4)
        End Select

        Call AddLineBP(BSideWaist, FinTopRight)
        Call AddLineBP(FinTopLeft, FinTopRight)


        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, False)

        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 1
        Select Case udtStyle.NumTiers
            Case 1
                Select Case udtStyle.UClosure
                    Case 1
                        gsPieceName = "Cut 3"
                    Case Else
                        gsPieceName = "Cut 3 On Fold"
                End Select
            Case 2
                Select Case udtStyle.UClosure
                    Case 1
                        gsPieceName = "Cut 4"
                    Case Else
                        gsPieceName = "Cut 4 On Fold"
                End Select
            Case 3
                Select Case udtStyle.UClosure
                    Case 1
                        gsPieceName = "Cut 5"
                    Case Else
                        gsPieceName = "Cut 5 On Fold"
                End Select
        End Select
        Call DrawTextToAngle(dpP0, 0)

        dpP0.X = gdBackXOffset
        dpP0.Y = -(udtSetting.FinLength + 4)
        Call SeparatePieces(105, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front body of a tiered skirt: below the hip the length is divided into NumTiers +
    ''' 2 equal steps, a marking line goes across at each inner boundary, and the body ends at the
    ''' last one. CF is tagged as a mirror line, and gdFHemline is set from the final width.
    ''' </summary>
    Friend Sub DressFlouncedSkirtFront()
        Dim dShift As Double = 0

        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)

            Call GetHip(FHip, BHip)

            CfWaistPt.X = 0
            ' The CF waist sits RaiseWaist below Y 0 while the side waist stays at Y 0; the side
            ' hip is FHip out at HipDepth.
            CfWaistPt.Y = -udtSetting.RaiseWaist
            FrontFinLength = -udtSetting.FinLength
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    FSideWaist.X = gdpFSideWaist.X
                Case Else
                    FSideWaist.X = FSideHip.X + 0.75
            End Select

            FSideWaist.Y = 0
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Step size is (LegLength - HipDepth + RaiseWaist) divided by NumTiers + 2, counted on
            ' CF from HipDepth + 2 * RaiseWaist below Y 0. LegLength 30, HipDepth 8, RaiseWaist 1
            ' and one tier give dShift 23 / 3 ≈ 7.67 and a start at Y -10, with P0 and P1 one and
            ' two steps on toward the hem level.
            LegLength = LINELENGTH(CfWaistPt, FSideHem)
            Select Case udtStyle.NumTiers
                Case CConstants.CSkirt_OneTier
                    dShift = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, dShift, P0)
                    Call Locate(dpP0, dpP1, dShift * 2, P1)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = FSideHip.Y
                    ' Marking lines span the hip line and each inner boundary; the last boundary
                    ' becomes the solid lower edge, and FSideHem moves up onto it.
                    Call DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    Call DrawMarkings(P0, dpP0)
                    dpP0.X = 0
                    dpP0.Y = P1.Y
                    Call AddLineBP(dpP0, P1)
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P1.Y
                    Call DrawCF(CfWaistPt, P1)
                    ' The CF line just drawn is fetched and tagged as a mirror line.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)
                Case CConstants.CSkirt_TwoTiers
                    dShift = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, dShift, P0)
                    Call Locate(dpP0, dpP1, dShift * 2, P1)
                    Call Locate(dpP0, dpP1, dShift * 3, P2)
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    Call DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    Call DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    Call DrawMarkings(P1, dpP0)
                    dpP0.X = 0
                    dpP0.Y = P2.Y
                    Call AddLineBP(dpP0, P2)
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y
                    Call DrawCF(CfWaistPt, P2)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)
                Case CConstants.CSkirt_ThreeTiers
                    dShift = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, dShift, P0)
                    Call Locate(dpP0, dpP1, dShift * 2, P1)
                    Call Locate(dpP0, dpP1, dShift * 3, P2)
                    Call Locate(dpP0, dpP1, dShift * 4, P3)
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    Call DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    Call DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    Call DrawMarkings(P1, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P2.Y
                    Call DrawMarkings(P2, dpP0)
                    dpP0.X = 0
                    dpP0.Y = P3.Y
                    Call AddLineBP(dpP0, P3)
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y
                    Call DrawCF(CfWaistPt, P3)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)
            End Select
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(FSideWaist, FSideHip)
                Case Else
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 0.25
                    Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)
            dpP1.X = 0
            dpP1.Y = FSideHem.Y

            Call AddLineBP(FSideHem, dpP1)
            ' gdFHemline is the lower edge's width plus gdFHemlineExt; DressFringedSkirtBack adds
            ' it to gdBHemline for its fringe template.
            gdFHemline = LINELENGTH(FSideHem, dpP1) + gdFHemlineExt

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart from CB at -gdBodyWidth without the mirror tag, followed by the decorative
    ''' hem that udtStyleText.SkirtFlounce selects. There is no Try block.
    ''' </summary>
    Friend Sub DressFlouncedSkirtBack()
        Dim dShift As Double = 0

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)

        Call GetHip(FHip, BHip)

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = -udtSetting.RaiseWaist


        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                BSideWaist.X = gdpBSideWaist.X
            Case Else
                BSideWaist.X = -(gdBodyWidth - BHip + 0.75)
        End Select

        BSideWaist.Y = 0
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        LegLength = LINELENGTH(CbWaistPt, BSideHem)
        Select Case udtStyle.NumTiers
            Case CConstants.CSkirt_OneTier
                dShift = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dShift, P0)
                Call Locate(dpP0, dpP1, dShift * 2, P1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                Call DrawMarkings(P0, dpP0)
                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                Call AddLineBP(dpP0, P1)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y
            Case CConstants.CSkirt_TwoTiers
                dShift = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dShift, P0)
                Call Locate(dpP0, dpP1, dShift * 2, P1)
                Call Locate(dpP0, dpP1, dShift * 3, P2)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                Call DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                Call DrawMarkings(P1, dpP0)
                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                Call AddLineBP(dpP0, P2)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y
            Case CConstants.CSkirt_ThreeTiers
                dShift = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dShift, P0)
                Call Locate(dpP0, dpP1, dShift * 2, P1)
                Call Locate(dpP0, dpP1, dShift * 3, P2)
                Call Locate(dpP0, dpP1, dShift * 4, P3)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                Call DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                Call DrawMarkings(P1, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P2.Y
                Call DrawMarkings(P2, dpP0)
                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y
                Call AddLineBP(dpP0, P3)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y
        End Select
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(BSideWaist, BSideHip)
            Case Else
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        Call AddLineBP(BSideHem, dpP1)
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        'Decorative Hem
        dShift = dShift + 0.5
        ' dShift still holds the last tier step, so the helper gets e.g. 7.67 + 0.5 = 8.17 with
        ' the numbers above; text matching no case draws no hem.
        Select Case udtStyleText.SkirtFlounce
            Case "Flounce"
                Call CircularRuffles(dShift)
            Case "Gathered", "Ruffle"
                Call StraightRuffles(dShift)
            Case "Pleated"
                Call KnifePleatedHem(dShift)
            Case "Handkerchief"
                Call HandkerchiefFlounce(dShift)
            Case "Petal"
                ' Petal gets the front width from the shared FSideHip.X, which
                ' DressFlouncedSkirtFront sets to -FHip. It gets the back width as gdBodyWidth -
                ' |BSideHip.X|, which with BSideHip.X = -(gdBodyWidth - BHip) comes to BHip.
                Call PetalHemline(dShift, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front with a yoke seam from CF down to a point 3 left and LYokeDepth below the
    ''' waist, then up in an arc to a point 3 down the side. That seam is repeated as the top of
    ''' skirt piece 102, and WYokeGodet gets the side seam and the line below the low point.
    ''' </summary>
    Friend Sub DressWYokeSkirtFront()
        Dim dShift As Double = 3

        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)

            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call GetHemAllowance(HemAllowance)
            CfWaistPt.X = 0
            CfWaistPt.Y = 0
            CfYokePt.X = CfWaistPt.X
            ' With LYokeDepth 8: CfYokePt is (0, -5) and P0R is (-3, -8).
            CfYokePt.Y = CfWaistPt.Y - (udtSetting.LYokeDepth - dShift)
            P0R.X = CfWaistPt.X - dShift
            P0R.Y = CfWaistPt.Y - udtSetting.LYokeDepth
            ' SsYokePt sits 3 below the side waist: straight down for a closed fit, otherwise 3
            ' along the side curve.
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    SsYokePt.X = gdpFSideWaist.X
                    SsYokePt.Y = gdpFSideWaist.Y - dShift
                Case Else
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 0.25
                    Call LocatePtArc(gdpFSideWaist, FMidHip, FSideHip, dShift, SsYokePt)
            End Select

            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)
            Call AddLineBP(CfYokePt, P0R)
            dpP0.X = SsYokePt.X + 0.25
            dpP0.Y = SsYokePt.Y

            Call AddArcBP(SsYokePt, dpP0, P0R)
            Call DrawDiamondMarking(P0R)
            ' FCenterHem drops the low point straight to the CF hem level.
            FCenterHem.X = P0R.X
            FCenterHem.Y = CfHem.Y

            Call AddLineBP(gdpFSideWaist, SsYokePt)

            ' The last argument here is 2, where the other subs pass 1.
            If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 2)

            giComponentFlag = 5
            Call DropSkirtFrontSeams(CfYokePt, CfHem, 102, colUSFront)
            giComponentFlag = 1

            ' On the skirt layer the yoke seam is repeated as the skirt's top edge, and the side
            ' continues from SsYokePt down to the hip.
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FSkirt)

            Call AddLineBP(CfYokePt, P0R)

            dpP0.X = SsYokePt.X + 0.25
            dpP0.Y = SsYokePt.Y
            Call AddArcBP(SsYokePt, dpP0, P0R)
            Call DrawDiamondMarking(P0R)
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(SsYokePt, FSideHip)
                Case Else
                    Call AddArcBP(SsYokePt, FMidHip, FSideHip)
            End Select

            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)

            giComponentFlag = 5
            Call SkirtFrontHemShapes(CfHem, FSideHem)
            giComponentFlag = 1

            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colLSFront, True)

            dpP0.X = -3
            dpP0.Y = P0R.Y - 3
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, 102)

            dpP0.X = 0
            dpP0.Y = -4
            Call SeparatePieces(102, dpP0)
            ' WYokeGodet runs after piece 102 has been separated.
            Call WYokeGodet(SsYokePt, FSideHem, P0R, FCenterHem)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart from CB toward larger X: the low point is 3 toward the side, piece 105 gets
    ''' seams and a label, and separation ends the sub. There is no Try block.
    ''' </summary>
    Friend Sub DressWYokeSkirtBack()
        Dim dShift As Double = 3

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0
        CbYokePt.X = CbWaistPt.X
        CbYokePt.Y = CbWaistPt.Y - (udtSetting.LYokeDepth - dShift)
        P0L.X = CbWaistPt.X + dShift
        P0L.Y = CbWaistPt.Y - udtSetting.LYokeDepth
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                SsYokePt.X = gdpBSideWaist.X
                SsYokePt.Y = gdpBSideWaist.Y - dShift
            Case Else
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25

                Call LocatePtArc(gdpBSideWaist, BMidHip, BSideHip, dShift, SsYokePt)
        End Select

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)
        Call AddLineBP(CbYokePt, P0L)
        dpP0.X = SsYokePt.X - 0.25
        dpP0.Y = SsYokePt.Y

        Call AddArcBP(SsYokePt, dpP0, P0L)
        Call DrawDiamondMarking(P0L)
        Call AddLineBP(gdpBSideWaist, SsYokePt)

        giComponentFlag = 5
        Call DressDropSkirtBackSeams(CbYokePt, CbHem, 105, colUSBack)
        giComponentFlag = 1

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BSkirt)
        Call AddLineBP(CbYokePt, P0L)
        dpP0.X = SsYokePt.X - 0.25
        dpP0.Y = SsYokePt.Y

        Call AddArcBP(SsYokePt, dpP0, P0L)
        Call DrawDiamondMarking(P0L)
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                Call AddLineBP(SsYokePt, BSideHip)
            Case Else
                Call AddArcBP(SsYokePt, BMidHip, BSideHip)
        End Select
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        giComponentFlag = 5
        Call SkirtBackHemShapes(CbHem, BSideHem)
        giComponentFlag = 1

        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = P0L.Y - 3
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 105)
        dpP0.X = gdBackXOffset
        dpP0.Y = -4
        Call SeparatePieces(105, dpP0)
    End Sub


    ''' <summary>
    ''' Draws the front side, hem and fringe markings. When ULength is 4 the top becomes a straight
    ''' line at hip level with center seams, the piece is labelled as 108, and it is separated only
    ''' when giGarmentType is 16.
    ''' </summary>
    Friend Sub DressFringedSkirtFront()
        Dim dShift As Double = 0

        Try
            Call GetLayer(iLayerNum, colLayerColor, udtPView.FView)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call GetHip(FHip, BHip)
            ' A closed fit keeps the side waist from the global point; any other fit puts it 0.75
            ' in from the hip at Y 0.
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    FSideWaist.X = gdpFSideWaist.X
                Case Else
                    FSideWaist.X = FSideHip.X + 0.75
            End Select
            FSideWaist.Y = 0

            ' With ULength 4 the center seams run from CfWaistPt, and FSideWaist moves onto the
            ' hip so the top edge runs from CfWaistPt to the side hip; otherwise the side from
            ' waist to hip is drawn by waist fit.
            If udtStyle.ULength = 4 Then
                Call DropSkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
                FSideWaist.X = FSideHip.X
                FSideWaist.Y = FSideHip.Y
                Call AddLineBP(CfWaistPt, FSideWaist)
            Else
                Select Case udtStyle.WaistFit
                    Case CConstants.CStyle_Closed
                        Call AddLineBP(FSideWaist, FSideHip)
                    Case Else
                        FMidHip.X = FSideHip.X
                        FMidHip.Y = FSideHip.Y + 0.25

                        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                End Select
            End If

            Call AddLineBP(FSideHip, FSideHem)

            Call FilledRectangleMarking(FSideHip)

            Call SkirtFrontHemShapes(CfHem, FSideHem)
            If udtStyle.ULength = 4 Then
                dpP0.X = -4
                dpP0.Y = CfWaistPt.Y - 4
                gsPieceName = "Skirt Front"
                Call DrawText(dpP0, 108)
                If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
                Select Case giGarmentType
                    Case 16
                        dpP0.X = 0
                        dpP0.Y = -3
                        Call SeparatePieces(108, dpP0)
                End Select
            End If
            ' Fringe markings are drawn for every length.
            Call DrawFrontFringeMarkings(CfHem, FSideHip, FSideHem)
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart; with ULength 4 it uses iLayerNum from GetLayer as the piece number, and it
    ''' then adds the hem trim that udtStyleText.TrimType selects. There is no Try block.
    ''' </summary>
    Friend Sub DressFringedSkirtBack()

        Call GetLayer(iLayerNum, colLayerColor, udtPView.BView)

        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call GetHip(FHip, BHip)
        Select Case udtStyle.WaistFit
            Case CConstants.CStyle_Closed
                BSideWaist.X = gdpBSideWaist.X
            Case Else
                BSideWaist.X = -(gdBodyWidth - BHip + 0.75)
        End Select

        BSideWaist.Y = 0
        If udtStyle.ULength = 4 Then
            Call DropSkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
            BSideWaist.X = BSideHip.X
            BSideWaist.Y = BSideHip.Y
            Call AddLineBP(CbWaistPt, BSideWaist)
        Else
            Select Case udtStyle.WaistFit
                Case CConstants.CStyle_Closed
                    Call AddLineBP(BSideWaist, BSideHip)
                Case Else
                    BMidHip.X = BSideHip.X
                    BMidHip.Y = BSideHip.Y + 0.25

                    Call AddArcBP(BSideWaist, BMidHip, BSideHip)
            End Select
        End If

        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        Call SkirtBackHemShapes(CbHem, BSideHem)
        If udtStyle.ULength = 4 Then
            If udtSetting.SeamAll > 0 Then Call AddSeams(iLayerNum, colLayerColor, True)
            gsPieceName = "Skirt Back"
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - 4
            Call DrawText(dpP0, iLayerNum)

            Call GetSeparatePiecesBackOffset(dpP0)

            ' For garment type 16 only the Y of the standard back offset changes, to -3.
            If giGarmentType = 16 Then dpP0.Y = -3
            Call SeparatePieces(iLayerNum, dpP0)
        End If
        Call DrawBackFringeMarkings(CbHem, BSideHip, BSideHem)
        ' Fringe builds a rectangle template 1 wide and as long as the front plus back hemlines,
        ' which this sub reads as last stored in gdFHemline and gdBHemline. For example, 20 + 22
        ' gives 42 and a separation to Y -44. The other trims call the shared hem helpers with
        ' 5.5, and text matching no case adds nothing.
        Select Case udtStyleText.TrimType
            Case "Fringe"
                Call RectangleTemplate(gdFHemline + gdBHemline, 1, "Fringe Template", 175, colTrim2)
                dpP0.X = 6
                dpP0.Y = -(gdFHemline + gdBHemline + 2)
                Call SeparatePieces(175, dpP0)
            Case "Flounces"
                Call CircularRuffles(5.5)
            Case "Ruffles"
                Call StraightRuffles(5.5)
            Case "Pleats"
                Call KnifePleatedHem(5.5)
            Case "Petals"
                ' Petal takes |FSideHip.X| from the shared field, which this sub never sets.
                Call PetalHemline(5.5, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
        End Select
    End Sub

End Module
