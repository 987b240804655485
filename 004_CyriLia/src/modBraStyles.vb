''' <summary>
''' Drafts underwire and stretch bra pattern pieces into the active CAD drawing from the
''' measurements in udtMeas and the settings in udtSetting and udtStyle. UnderwireBraBase computes a
''' shared set of construction points and holds them in module-level fields: the shifted bust point,
''' the center front and center back lines, the side seams and the wire ends. It then fits the
''' underwire length to the bust curve measurement and calls the center piece, upper cup, lower cup,
''' back band and strap routines in turn. Each routine draws on its own layer and both reads and
''' overwrites the shared points, so the routines depend on that call order. Lengths measured on
''' earlier pieces size the later ones: the upper cup bust seam, the two wire lengths and the center
''' piece wire drop; band and elastic lengths are stored in globals. ShapeTemplate repeats the point
''' setup to draw reference outlines of every cup shape side by side.
''' </summary>
Module modBraStyles
    ''' <summary>
    ''' Lengths of the right and left underwire arcs, measured in UnderwireBraBase after the bust
    ''' curve fitting. The center piece, lower cups and back bands use these lengths, or half of
    ''' them, to place their wire ends and notches, so those pieces' wire edges agree with each
    ''' other.
    ''' </summary>
    Dim RtWireCurveLength As Double
    Dim LtWireCurveLength As Double
    Dim bReturnVal As Boolean = False
    Dim ScalePoint As New Point2d 'work point for scaling template pieces for stretching

    'Bra Variables
    Dim UpperBustSeamLength As Double = 0.0
    ''' <summary>
    ''' Lower diagonal bust seam length, rounded to one decimal, paired with UpperBustSeamLength.
    ''' The diagonal upper cup lengthens its seam until it exceeds this estimate, and the diagonal
    ''' lower cup then lengthens its own seam until it exceeds the upper one.
    ''' </summary>
    Dim LowerBustSeamLength As Double = 0.0
    ''' <summary>
    ''' Scratch angle used twice by the diagonal upper cup, once for each center front turn. It is
    ''' not read outside that routine.
    ''' </summary>
    Dim HorizontalDartAngle As Double = 0.0
    Dim CFDartAngle As Double = 0.0
    ''' <summary>
    ''' Angle at the bust point between UFSSMid and LFSSMid. The diagonal upper cup and both back
    ''' bands set it. GetLowerBustlineSeamLength and the diagonal lower cup turn LtDiagBottom by its
    ''' negative, so it must be set before either runs.
    ''' </summary>
    Dim SSDartAngle As Double = 0.0
    Dim MidLtDiagTop As New Point2d
    Dim MidRtDiagTop As New Point2d
    Dim MidLtDiagBottom As New Point2d
    Dim MidRtDiagBottom As New Point2d
    ''' <summary>
    ''' End points of the diagonal bust seam. LtDiagTop lies on the top edge and LtDiagBottom on the
    ''' wire arc; RtDiagBottom is LtDiagBottom carried into the upper cup's rotated frame.
    ''' </summary>
    Dim RtDiagTop As New Point2d
    Dim RtDiagBottom As New Point2d
    Dim LtDiagTop As New Point2d
    Dim LtDiagBottom As New Point2d
    ''' <summary>
    ''' Center piece points found by DrawBraCenterPiece. The back bands use the drop from
    ''' CPCfUpperMid to CPWaistRight to place their wire end, so the center piece must be drawn
    ''' before either back band.
    ''' </summary>
    Dim CPCfUpperMid As New Point2d
    Dim CPMidRtWireCurve As New Point2d
    Dim CPWaistRight As New Point2d
    ''' <summary>
    ''' Length of the upper cup's horizontal bust seam, set by DrawBraUpperCup or its nursing
    ''' variant. DrawBraLowerCupHorizontal fits its own seam to this length.
    ''' </summary>
    Dim dBraCupSeamLen As Double = 0.0
    Dim dBraBandDiff As Double = 0.0
    ''' <summary>
    ''' Distance from the bust point to the diagonal lower seam's through-point, as computed by
    ''' GetLowerBustlineSeamLength.
    ''' </summary>
    Dim BustSeamAdj As Double = 0.0
    ''' <summary>
    ''' Signed share of the bust curve mismatch moved onto each of four cup edges in
    ''' UnderwireBraBase.
    ''' </summary>
    Dim CurveAdj As Double = 0.0
    Dim FStrapPt As New Point2d
    Dim BStrapPt As New Point2d
    ''' <summary>
    ''' Strap width widened by the upper cup stretch reduction, used by the wide shoulder and
    ''' nursing styles.
    ''' </summary>
    Dim dStrapWidthAdj As Double = 0.0
    Dim USSHeight As New Point2d
    Dim TempFSSMid As New Point2d
    Dim TempCFLowerMid As New Point2d
    Dim UFSSMid As New Point2d
    Dim LFSSMid As New Point2d

    Dim BWaistDartAngle As Double = 0.0 'back waist dart angle
    Dim BWaistRight As New Point2d 'back waist dart right
    Dim BWaistLeft As New Point2d 'back waist dart left
    Dim BDartPoint As New Point2d 'location of back waist dart
    Dim FArmDepth As New Point2d
    Dim FSideWaist As New Point2d
    Dim BArmDepth As New Point2d
    Dim BSideWaist As New Point2d
    Dim CenterTop As New Point2d
    Dim CenterBottom As New Point2d
    Dim ShoulderLeft As New Point2d
    Dim ShoulderRight As New Point2d
    Dim ArmscyeTop As New Point2d
    Dim ArmscyeBottom As New Point2d
    Dim SideDartAngle As Double = 0.0  'Side Dart Angle
    Dim WaistDartAngle As Double = 0.0
    Dim ShoulderDartAngle As Double = 0.0
    Dim SideTop As New Point2d
    Dim SideBottom As New Point2d
    Dim WaistLeft As New Point2d
    Dim WaistRight As New Point2d
    Dim SideAtArm As New Point2d
    Dim FWaist As Double = 0.0
    Dim BChest As Double = 0.0
    ''' <summary>
    ''' Scratch points reused for guide lines, arc through-points, text anchors and separation
    ''' offsets. Each use sets them just before the call that reads them.
    ''' </summary>
    Dim dpP0 As New Point2d
    Dim dpP1 As New Point2d
    Dim dpP2 As New Point2d
    Dim FChest As Double = 0.0
    Dim Depth As Double = 0.0
    Dim BWaist As Double = 0.0
    Dim SideWaist As New Point2d 'Front Side Waist Point
    Dim FUDartPoint As New Point2d 'Front Upper Dart Point
    ''' <summary>
    ''' Also reused as a scratch length everywhere. It is usually the pivot-to-point distance
    ''' measured just before a LinePt turn, so the turned point keeps its distance from the pivot.
    ''' </summary>
    Dim LegLength As Double = 0.0 'Legs of Dart
    Dim Int1 As New Point2d
    Dim Int2 As New Point2d
    ''' <summary>
    ''' Scratch points for arc through-points, marks and strap corners, set afresh inside each
    ''' routine.
    ''' </summary>
    Dim P0 As New Point2d
    Dim P1 As New Point2d
    Dim P2 As New Point2d
    Dim P3 As New Point2d
    Dim P4 As New Point2d
    Dim P5 As New Point2d
    Dim dAngle As Double = 0.0
    Dim CbWaist As Double = 0.0
    Dim BWaistDart As Double = 0.0
    Dim ArmDepth As New Point2d
    Dim BustAdj As Double = 0.0
    Dim MidShlth As New Point2d
    ''' <summary>
    ''' Horizontal distance from center front (X = 0) to center back. Center back is drawn at X =
    ''' -nBodyWidth.
    ''' </summary>
    Dim nBodyWidth As Double = 0.0
    Dim MidBustCurve As New Point2d
    Dim MidLtWireCurve As New Point2d
    Dim MidRtWireCurve As New Point2d
    Dim MidLtBustCurve As New Point2d
    Dim MidRtBustCurve As New Point2d
    Dim MidWireCurve As New Point2d
    Dim RtWireCurve As New Point2d
    Dim LtWireCurve As New Point2d
    Dim UBustPt As New Point2d
    Dim LBustPt As New Point2d
    Dim CfTop As New Point2d
    Dim CFBottom As New Point2d
    Dim CfMid As New Point2d
    Dim CFUpperMid As New Point2d
    Dim CFLowerMid As New Point2d
    Dim CBTop As New Point2d
    Dim CBBottom As New Point2d
    Dim SSTop As New Point2d
    Dim SSBottom As New Point2d
    Dim FSSTop As New Point2d
    Dim FSSBottom As New Point2d
    Dim FSSMid As New Point2d
    ''' <summary>
    ''' Pieces of the bust curve check: the upper side seam, the left wire arc and the right wire
    ''' arc, with CurveLength4 as their total plus the center front height.
    ''' </summary>
    Dim CurveLength1 As Double = 0.0
    Dim CurveLength2 As Double = 0.0
    Dim CurveLength3 As Double = 0.0
    Dim CurveLength4 As Double = 0.0
    ''' <summary>
    ''' Builds every shared construction point for the underwire bra, then draws the pieces in a
    ''' fixed order. The center piece must come before the back band because the band reads the CP
    ''' points. The upper cup must come before the lower cup because the lower cup reads
    ''' dBraCupSeamLen or the diagonal seam points. Stretch scaling, seams and separation run only
    ''' after all pieces exist. Any exception stops the remaining steps.
    ''' </summary>
    Friend Sub UnderwireBraBase()
        'Draws Underwire Bra Base Pieces
        Dim bRotateUpDrape As Boolean = True
        Try
            ' Construction starts on layer 195 in red; each draw routine switches to its own piece
            ' layer (100 to 107) and colour before adding entities.
            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, Color.Red)

            'copy global data to local data
            Call BraBustCupAdjustment(BustAdj)
            ' FUDartPoint is read here and moved right by half BraCfWidth a few steps later. Every
            ' later point is built from the moved position.
            Call GetFrontBraDartPoint(FUDartPoint)
            Call GetBraChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call CalcNeckline()
            ' CalcNeckShoulderPoints supplies the shoulder and neck points (gdpFShldPt, gdpFNeckPt
            ' and the back pair) that the strap midpoints below are taken from.
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2

            ' Center front sits at X = 0, so moving the bust point right by half BraCfWidth leaves
            ' room for half the center piece. For example, BraCfWidth 1 moves a bust point at X 4
            ' to X 4.5.
            FUDartPoint.X = FUDartPoint.X + udtSetting.BraCfWidth / 2
            'call function to center back waist dart point under top of dart, adjusted to lhs of Cf
            BWaistDart = BraBackDartWidth() 'calculate back waist dart width

            ' FStrapPt is the midpoint of the front shoulder and neck points, and FStrapLength is
            ' its straight distance from the moved bust point. BStrapPt is found the same way at
            ' the back; its length is measured once BDartPoint exists.
            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            udtSetting.FStrapLength = LINELENGTH(FUDartPoint, FStrapPt)
            Call LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' CalcBraBodiceSideBustDart fills WaistLeft, WaistRight, SideDartAngle, SideWaist and
            ' ArmDepth, and the rest of the draft hangs off these values.
            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)

            ' nBodyWidth is BChest minus ArmDepth.X. For example, BChest 8 with ArmDepth.X at -5
            ' gives 13, so center back lies at X -13.
            nBodyWidth = -(ArmDepth.X - BChest)

            ' Both wire points are set BustRadius from the bust point toward their current
            ' positions. The wire seam therefore starts at the same distance from the bust point
            ' on both sides.
            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' ShoulderLeft is ShoulderRight turned about the bust point by SideDartAngle at the
            ' same leg length, so the two points span the side dart as an opening at the shoulder.
            ' Both are rebuilt after ShoulderRight is cut to BraHeight.
            Call LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Adjust Shoulder points to shoulder dart point height on CF
            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            'Adjust Bust/Shoulder Dart in open to 1/8" to make new shoulder point
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' Each leg is turned a quarter of SideDartAngle in opposite directions.
            ' ShoulderDartAngle is measured only afterwards, so the upper cups rotate by the angle
            ' actually left between the two legs.
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)

            'Fixed 77
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, SideDartAngle / 4, ShoulderLeft)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            ' CfTop and CFBottom sit half BraCfHeight above and below the bust point on X = 0.
            ' CfMid, CFUpperMid and CFLowerMid all start at bust height and separate later when
            ' the upper and lower cups turn them. For example, BraCfHeight 2 with the bust point
            ' at Y 10 gives CfTop at Y 11 and CFBottom at Y 9.
            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2
            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2
            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y
            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y
            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y
            ' Center back starts 1/2 above bust height and drops by BraCbHeight plus BraBand less
            ' 1/2. For example, BraCbHeight 3 and BraBand 1 put CBTop 0.5 above and CBBottom 3.5
            ' below bust height.
            CBTop.X = -nBodyWidth
            CBTop.Y = FUDartPoint.Y + 1 / 2
            CBBottom.X = -nBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight + udtSetting.BraBand - 1 / 2)

            ' The back dart apex sits 3 plus half the dart width right of center back and 1 above
            ' bust height. The dart legs start on Y = 0 at 3 and at 3 plus BWaistDart right of
            ' center back. For example, nBodyWidth 13 and BWaistDart 1 put the legs at X -10 and
            ' -9 and the apex at X -9.5.
            BDartPoint.X = -(nBodyWidth - 3 - BWaistDart / 2)
            BDartPoint.Y = FUDartPoint.Y + 1   '3

            'Draw Back Waist Dart
            BWaistRight.X = -(nBodyWidth - 3 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(nBodyWidth - 3)
            BWaistLeft.Y = 0
            ' The back strap length runs from the apex before BStrapOffset is applied; only the
            ' back band routines add that offset to BDartPoint.
            udtSetting.BStrapLength = LINELENGTH(BDartPoint, BStrapPt)

            ' The measured dart angle is doubled, and each leg is turned half the doubled angle in
            ' opposite directions. Both legs are then cut to BraCbHeight plus 1/4 from the apex.
            ' The angle is measured again from the moved legs because the turns and the new
            ' lengths change it.
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            'IGS 019 - 00
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 0.25, BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 0.25, BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            'Draw Back Side Seam Lines
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1
            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + 0.5, SSBottom)

            ' A second vertical guide at X = -(BustMound - BraCfWidth/2) locates the front side
            ' seam; BustMound 6 and BraCfWidth 1, for example, put it at X -5.5. FSSTop is where
            ' the line from SSTop to ShoulderLeft crosses this guide. FSSBottom is where the line
            ' from SSBottom to WaistLeft crosses a vertical through FSSTop.
            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP1.Y = FUDartPoint.Y - 1
            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)
            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5
            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            ' Moving FSSBottom 3/8 toward center front makes the side seam slant inward toward its
            ' lower end.
            FSSBottom.X = FSSBottom.X + 3 / 8

            FSSTop.Y = FSSTop.Y + udtSetting.BraUnderarmHeight 'adj top of side seam at uscye to incorportate underarm

            'Set intermediate point on FSS at center front guideline
            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            ' FSSMid is where the horizontal through the bust point crosses the FSSTop–FSSBottom
            ' seam. It divides the side seam into the upper cup edge and the lower cup edge.
            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            ' Both center back points are turned about the dart apex by the final dart angle at
            ' their own distances, which carries the whole center back edge by the dart's opening.
            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            'Curve leg length determined
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)

            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)

            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            ' When the total is within 1/4 of BustCurve, the side seam is not split: UFSSMid and
            ' LFSSMid both copy FSSMid.
            If Math.Abs(CurveLength4 - udtMeas.BustCurve) < 1 / 4 Then
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y

            ElseIf Math.Abs(CurveLength4 - udtMeas.BustCurve) >= 1 / 4 Then
                ' CurveAdj is signed. A total of 14 against BustCurve 13 gives 0.25, and 12.5
                ' against 13 gives -0.125, so the same calls move the points the opposite way when
                ' the curve is short. UFSSMid and CFUpperMid move CurveAdj up their edges.
                ' LFSSMid, CFLowerMid and both wire points move CurveAdj along the wire arcs, and
                ' the wire points are then put back BustRadius from the bust point.
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 4
                Call Locate(FSSTop, FSSMid, 3 / 20, FSSTop)
                Call Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                Call Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                ' CfTop is rebuilt straight above the moved CFUpperMid at the full BraCfHeight,
                ' not the half height used when it was first placed.
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight
                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)
                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If

            ' The wire arc through-points are recomputed from the final ends, a quarter along each
            ' chord and 1/10 lower. The two stored wire lengths become the reference for every
            ' later wire edge.
            Call Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10
            Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 1 / 10
            RtWireCurveLength = LENGTHOFARC(CFLowerMid, MidRtWireCurve, WaistRight)
            LtWireCurveLength = LENGTHOFARC(LFSSMid, MidLtWireCurve, WaistLeft)

            ' The center piece is drawn first because it reads WaistRight and RtWireCurveLength
            ' before the back bands turn WaistRight. It also leaves the CP points the back bands
            ' need.
            Call DrawBraCenterPiece() 'draw Bra Center Piece 

            ' Nursing style overrides BraCupSeam for the upper cup. The lower cup test below
            ' applies the same rule, so a diagonal lower cup is drawn only after a diagonal upper
            ' cup has set the seam points, SSDartAngle and UpperBustSeamLength.
            If udtStyle.NursingStyle = True Then
                Call DrawBraUpperCupNursingStyle() 'Draw Bra Upper Cup Seaming Option
            Else
                If udtStyle.BraCupSeam = 2 Then
                    Call DrawBraUpperCupDiagonal() 'Draw Diagonal Bra Upper Cup Seaming Option
                Else
                    Call DrawBraUpperCup() 'draw Bra Upper Bra Cup
                End If
            End If

            If udtStyle.BraCupSeam = 2 And udtStyle.NursingStyle = False Then
                Call DrawBraLowerCupDiagonal() 'Draw Diagonal Bra Lower Cup Seaming Option
            ElseIf udtStyle.BraNumCupSeams = 2 Then
                Call LowerBraCupHorizontalTwoPc() 'Draw Lower Bra Two Cup Seaming Option
            Else
                Call DrawBraLowerCupHorizontal() 'Draw Lower Bra Cup
            End If

            ' BraLowerBand 2 selects the partial back band; every other value draws the full band.
            If udtStyle.BraLowerBand = 2 Then
                Call DrawBraBackPartialBand() 'Draw Bra Back partial Band
            Else
                Call DrawBraBackFullBand() 'Draw Bra Back Full Band
            End If

            ' The strap routines receive a position above ShoulderLeft: 10 above for mastectomy or
            ' nursing styles, otherwise twice BraHeight above, for example 3 with BraHeight 1.5. A
            ' StrapStyle other than 1 or 2 draws no strap.
            Select Case udtStyle.StrapStyle
                Case 2
                    If udtStyle.Mastectomy = True Or udtStyle.NursingStyle = True Then
                        Call ShapedStraps(ShoulderLeft.Y + 10, 25)
                    Else
                        Call ShapedStraps(ShoulderLeft.Y + udtSetting.BraHeight * 2, 25)
                    End If

                Case 1
                    If udtStyle.Mastectomy = True Or udtStyle.NursingStyle = True Then
                        Call Straps(ShoulderLeft.Y + 10, 25)
                    Else
                        Call Straps(ShoulderLeft.Y + udtSetting.BraHeight * 2, 25)
                    End If
            End Select

            If udtSetting.BraStretchType0 > 0 Then 'if bira stretch type equals bra upper cup
                ' Only the X factor is set from the stretch reduction, and Y stays 1.0, so each
                ' stretch type changes its layer's pieces across their width only. Type 0 scales
                ' layer 100, type 1 layer 102, type 2 layer 104 and type 4 layer 101.
                ScalePoint.X = udtSetting.BraStretchReduction0
                ScalePoint.Y = 1.0
                Call ScaleSelectedPieces(100, dpP0, ScalePoint)
            End If

            If udtSetting.BraStretchType1 > 0 Then 'if bira stretch type equals bra upper side cup front
                ScalePoint.X = udtSetting.BraStretchReduction1
                ScalePoint.Y = 1.0
                Call ScaleSelectedPieces(102, dpP0, ScalePoint)
            End If

            If udtSetting.BraStretchType2 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction2
                ScalePoint.Y = 1.0
                Call ScaleSelectedPieces(104, dpP0, ScalePoint)
            End If

            If udtSetting.BraStretchType4 > 0 Then 'if bira stretch type equals bra upper center cup  front
                ScalePoint.X = udtSetting.BraStretchReduction4
                ScalePoint.Y = 1.0
                Call ScaleSelectedPieces(101, dpP0, ScalePoint)
            End If

            ' Seams are added per layer with each piece's colour, and only when SeamAll is
            ' positive. They are added after the stretch scaling so they follow the scaled
            ' outlines.
            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

            ' Layer 103 holds the mastectomy pocket or the nursing underlay, so it is moved and
            ' seamed only for those two styles; the offsets differ by 2 in Y.
            If udtStyle.Mastectomy = True Then
                dpP0.X = -12
                dpP0.Y = 5
                Call SeparatePieces(103, dpP0)
                If udtSetting.SeamAll > 0 Then Call AddSeams(103, colUSSFront, True)
            ElseIf udtStyle.NursingStyle = True Then
                dpP0.X = -12
                dpP0.Y = 3
                Call SeparatePieces(103, dpP0)
                If udtSetting.SeamAll > 0 Then Call AddSeams(103, colUSSFront, True)
            End If

            ' Each finished layer is moved by a fixed offset: the center piece 7 right, the upper
            ' cup 2 down, the lower cup 2 left and 5 down, and the back 9 left and 2 down. The
            ' second lower cup piece is moved 5 right and 6 down when it exists.
            dpP0.X = 7
            dpP0.Y = 0
            Call SeparatePieces(101, dpP0)

            dpP0.X = 0
            dpP0.Y = -2
            Call SeparatePieces(100, dpP0)

            dpP0.X = -2
            dpP0.Y = -5
            Call SeparatePieces(102, dpP0)

            If udtStyle.BraNumCupSeams = 2 Then
                dpP0.X = 5
                dpP0.Y = -6
                Call SeparatePieces(107, dpP0)
                If udtSetting.SeamAll > 0 Then Call AddSeams(107, colUCBack, True)
            End If

            dpP0.X = -9
            dpP0.Y = -2
            Call SeparatePieces(104, dpP0)

        Catch ex As Exception
            ' The method name is read by reflection so GeneralError can report which drawing step
            ' failed. Pieces drawn before the failure stay in the drawing.
            Dim st As String
            st = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws Central Bra Center Front Piece
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawBraCenterPiece()
        'Draw Bra Center Piece
        gdFLBottomBand = 0
        gdFRBottomBand = 0


        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        Select Case udtStyle.BraLowerBand
            Case 1

                'Locate midpoint of FSS
                CPCfUpperMid.X = 0 'FSSMid.X
                ' The piece starts at center front at bust height. CPMidRtWireCurve is a quarter
                ' of the way toward WaistRight, nudged 0.15 right, and CPWaistRight is placed
                ' RtWireCurveLength along that arc. The piece's wire edge therefore matches the
                ' wire length found in UnderwireBraBase.
                CPCfUpperMid.Y = FUDartPoint.Y 'FSSMid.Y

                Call Locate(CPCfUpperMid, WaistRight, 1 / 4, CPMidRtWireCurve)
                CPMidRtWireCurve.X = CPMidRtWireCurve.X + 0.15

                Call LocatePtArc(CPCfUpperMid, CPMidRtWireCurve, WaistRight, RtWireCurveLength, CPWaistRight)

                Dim PivotPt As Point2d, BaseRightPt As Point2d, TopPt As New Point2d

                ' The piece pivots about its top corner at half the center width. nDist is half
                ' BustPoint, less the horizontal gap from the wire end to that corner, plus 1/4.
                ' INCHtoRAD converts that distance into dAngle for the pivot-to-base radius. For
                ' example, BustPoint 7 with a gap of 2 gives nDist 1.75.
                PivotPt.X = udtSetting.BraCfWidth / 2
                PivotPt.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                BaseRightPt.X = udtSetting.BraCfWidth / 2
                BaseRightPt.Y = CPWaistRight.Y

                Dim cCircleRadius As Double
                cCircleRadius = LINELENGTH(CPWaistRight, BaseRightPt)
                Dim nDist As Double = udtMeas.BustPoint / 2 - cCircleRadius + 1 / 4
                dAngle = INCHtoRAD(PivotPt, BaseRightPt, nDist)

                dpP0.X = 0
                dpP0.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight
                Call LinePt(PivotPt, dpP0, udtSetting.BraCfWidth / 2, -dAngle, TopPt)

                ' The center front point, the wire through-point and the wire end are each turned
                ' by -dAngle about the same pivot at their own distances. The wire edge therefore
                ' tilts as a whole while its shape and length stay the same.
                LegLength = LINELENGTH(PivotPt, CPCfUpperMid)
                Call LinePt(PivotPt, CPCfUpperMid, LegLength, -dAngle, CPCfUpperMid)
                LegLength = LINELENGTH(PivotPt, CPMidRtWireCurve)
                Call LinePt(PivotPt, CPMidRtWireCurve, LegLength, -dAngle, CPMidRtWireCurve)
                LegLength = LINELENGTH(PivotPt, CPWaistRight)
                Call LinePt(PivotPt, CPWaistRight, LegLength, -dAngle, CPWaistRight)

                ' TopPt is placed straight above the turned center front point at BraCfHeight, and
                ' the top edge runs half the center width to the right from there.
                TopPt.X = CPCfUpperMid.X
                TopPt.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight


                dpP0.X = TopPt.X + udtSetting.BraCfWidth / 2
                dpP0.Y = TopPt.Y
                ' The handle of the top edge just added is fetched with Last and passed to
                ' SetDoNotCopyXData, which marks that entity alone.
                Call AddLineBP(TopPt, dpP0)
                bReturnVal = gActiveCAD.Last(glEhandle0)
                SetDoNotCopyXData(glEhandle0)

                Call AddLineBP(TopPt, CPCfUpperMid)

                Call AddArcBP(CPCfUpperMid, CPMidRtWireCurve, CPWaistRight)

                ' For the full band, the wire end drops twice BraBand. An arc from there passes
                ' through a point 1/4 left of the fold line and meets the fold one BraBand below
                ' the wire end, and its length is stored as the right bottom band.
                dpP0.X = CPWaistRight.X
                dpP0.Y = CPWaistRight.Y - udtSetting.BraBand * 2
                Call AddLineBP(CPWaistRight, dpP0)

                dpP0.X = CPWaistRight.X
                dpP0.Y = CPWaistRight.Y - udtSetting.BraBand * 2

                dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 - 1 / 4
                dpP1.Y = CPWaistRight.Y - udtSetting.BraBand

                dpP2.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                dpP2.Y = CPWaistRight.Y - udtSetting.BraBand

                Call AddArcBP(dpP0, dpP1, dpP2)
                gdFRBottomBand = LENGTHOFARC(dpP0, dpP1, dpP2)

                Call CircleMarking(CPCfUpperMid)
                Call FilledRectangleMarking(CPWaistRight)

                ' Closure 1 mirrors the whole layer about the vertical at half the center width
                ' and draws that vertical as a line. Closures 2 and 4 draw the half-width edge
                ' plus a 3/8 wide rectangle from the top edge down to one BraBand below the wire
                ' end.
                Select Case udtStyle.BraClosure
                    Case 1
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand * 2
                        Call MirrorPiece(101, dpP0, dpP1)
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        Call AddLineBP(dpP0, dpP1)

                    Case 2, 4
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP1.Y = TopPt.Y
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP0.Y = CPWaistRight.Y - udtSetting.BraBand
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        Call AddLineBP(dpP0, dpP1)
                End Select

                dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                dpP0.Y = CPWaistRight.Y + 1 / 2
                gsPieceName = "Center Piece"
                Call DrawText(dpP0, 101)


            ' The partial band uses the same start point, wire arc and rotation as the full band.
            ' Its top edge begins a quarter of the center width in from center front.
            Case 2
                'Locate midpoint of FSS
                CPCfUpperMid.X = 0 'FSSMid.X
                CPCfUpperMid.Y = FUDartPoint.Y 'FSSMid.Y

                Call Locate(CPCfUpperMid, WaistRight, 1 / 4, CPMidRtWireCurve)
                CPMidRtWireCurve.X = CPMidRtWireCurve.X + 0.15

                Call LocatePtArc(CPCfUpperMid, CPMidRtWireCurve, WaistRight, RtWireCurveLength, CPWaistRight)

                Dim PivotPt As Point2d, BaseRightPt As Point2d, TopPt As New Point2d
                PivotPt.X = udtSetting.BraCfWidth / 2
                PivotPt.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                BaseRightPt.X = udtSetting.BraCfWidth / 2
                BaseRightPt.Y = CPWaistRight.Y

                Dim cCircleRadius As Double
                cCircleRadius = LINELENGTH(CPWaistRight, BaseRightPt)
                Dim nDist As Double = udtMeas.BustPoint / 2 - cCircleRadius + 1 / 4
                dAngle = INCHtoRAD(PivotPt, BaseRightPt, nDist)

                dpP0.X = 0
                dpP0.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                Call LinePt(PivotPt, dpP0, udtSetting.BraCfWidth / 2, -dAngle, TopPt)

                LegLength = LINELENGTH(PivotPt, CPCfUpperMid)
                Call LinePt(PivotPt, CPCfUpperMid, LegLength, -dAngle, CPCfUpperMid)
                LegLength = LINELENGTH(PivotPt, CPMidRtWireCurve)
                Call LinePt(PivotPt, CPMidRtWireCurve, LegLength, -dAngle, CPMidRtWireCurve)
                LegLength = LINELENGTH(PivotPt, CPWaistRight)
                Call LinePt(PivotPt, CPWaistRight, LegLength, -dAngle, CPWaistRight)


                TopPt.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 4
                TopPt.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight
                Select Case udtStyle.BraClosure
                    Case 1, 2, 4
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        Call AddLineBP(TopPt, dpP0)
                        bReturnVal = gActiveCAD.Last(glEhandle0)
                        SetDoNotCopyXData(glEhandle0)

                        Call AddLineBP(TopPt, CPCfUpperMid)

                        ' For closures 1, 2 and 4 the wire arc is cut to half RtWireCurveLength. A
                        ' straight bottom edge then runs to the fold line, and its length is
                        ' stored as the bottom band.
                        Call LocatePtArc(CPCfUpperMid, CPMidRtWireCurve, CPWaistRight, RtWireCurveLength / 2, CPWaistRight)
                        Call AddArcBP(CPCfUpperMid, CPMidRtWireCurve, CPWaistRight)

                        dpP2.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP2.Y = CPWaistRight.Y
                        Call AddLineBP(dpP2, CPWaistRight)
                        gdFRBottomBand = LINELENGTH(dpP2, CPWaistRight)
                        Call CircleMarking(CPCfUpperMid)
                        Call FilledRectangleMarking(CPWaistRight)
                End Select

                Select Case udtStyle.BraClosure
                    Case 1
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand * 2
                        Call MirrorPiece(101, dpP0, dpP1)

                        dpP0.X = TopPt.X - udtSetting.BraCfWidth / 2
                        dpP0.Y = CPWaistRight.Y + 1 / 2
                        gsPieceName = "Center Piece"
                        Call DrawText(dpP0, 101)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y

                        Call DrawMarkings(dpP0, dpP1)
                    ' Closure 3 ignores the turned points and draws a plain BraCfWidth by
                    ' BraCfHeight rectangle sitting on bust height.
                    Case 3
                        dpP0.X = 0
                        dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        dpP1.X = udtSetting.BraCfWidth
                        dpP1.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        Call AddLineBP(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEhandle0)
                        SetDoNotCopyXData(glEhandle0)

                        dpP0.X = 0
                        dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        dpP1.X = 0
                        dpP1.Y = FUDartPoint.Y
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = udtSetting.BraCfWidth
                        dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        dpP1.X = udtSetting.BraCfWidth
                        dpP1.Y = FUDartPoint.Y
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = FUDartPoint.Y
                        dpP1.X = udtSetting.BraCfWidth
                        dpP1.Y = FUDartPoint.Y
                        Call AddLineBP(dpP0, dpP1)

                    ' The 3/8 extension here stops level with the wire end, not one BraBand below
                    ' it as in the full band.
                    Case 2, 4
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y
                        Call DrawMarkings(dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP1.Y = TopPt.Y
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP0.Y = TopPt.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP1.Y = CPWaistRight.Y
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 3 / 8
                        dpP0.Y = CPWaistRight.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y
                        Call AddLineBP(dpP0, dpP1)

                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Draws Bra Upper Cup Good for stretch
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawBraUpperCup()

        ' The elastic lengths are reset so a style that draws no armhole arc reports 0 for
        ' gdFLTopBand.
        gdNecklineElastic = 0
        gdFLTopBand = 0


        LegLength = LINELENGTH(FUDartPoint, CfTop)
        ' CfTop and CFUpperMid are turned about the bust point by -ShoulderDartAngle at their own
        ' distances. This writes the shared points, so a second call would turn them again.
        Call LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)


        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        Call LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)

        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        ' nBCupAdj sets how far from the bust point, toward CFUpperMid, the bust seam's middle
        ' point sits: 1/2, 3/8, 1/4 or 1/8 of that distance for shapes 0 to 3, and on the bust
        ' point itself for shape 4. A distance of 4 gives 2, 1.5, 1, 0.5 or 0. Any other shape
        ' leaves the local at its default 0.
        Dim nBCupAdj As Double

        Select Case udtStyle.BraCupShape
            Case 0
                nBCupAdj = LegLength * 1 / 2
            Case 1
                nBCupAdj = LegLength * 3 / 8
            Case 2
                nBCupAdj = LegLength * 1 / 4
            Case 3
                nBCupAdj = LegLength * 1 / 8
            Case 4
                nBCupAdj = 0
        End Select

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        CfTop.X = CFUpperMid.X
        ' CfTop is set BraCfHeight straight above the turned CFUpperMid, keeping the center front
        ' edge vertical.
        Call Locate(CFUpperMid, CfTop, udtSetting.BraCfHeight, CfTop)
        Call AddLineBP(CFUpperMid, CfTop)


        ' The strap line runs from the bust point toward ShoulderLeft moved by FStrapOffset. Int1
        ' is where it crosses the seam line UFSSMid–CFUpperMid. dpP0 is then BraHeight beyond Int1
        ' on the side away from the bust point, which gives the top of the cup.
        dpP0.X = ShoulderLeft.X + udtSetting.FStrapOffset
        dpP0.Y = ShoulderLeft.Y

        Call FindInt(UFSSMid, CFUpperMid, FUDartPoint, dpP0, Int1)

        Call Locate(Int1, FUDartPoint, -udtSetting.BraHeight, dpP0)

        Select Case udtStyle.BraUpperCupStyle
            Case 1 'Shared Ribbing

                ' Shared ribbing draws two arcs, from CfTop and from FSSTop, that meet at the cup
                ' top. Each bows through a point a quarter along its chord, dropped 1/20, and
                ' their lengths are stored as the neckline elastic and the front top band.
                Call Locate(CfTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 20
                Call AddArcBP(CfTop, P0, dpP0)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, dpP0)

                Call Locate(FSSTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 20
                Call AddArcBP(FSSTop, P0, dpP0)
                gdFLTopBand = LENGTHOFARC(FSSTop, P0, dpP0)

                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 2 'Wide Shoulder Ribbing
                ' The strap is widened by the upper cup stretch reduction; StrapWidth 0.5 with
                ' reduction 0.2, for example, gives 0.6. P0 and P1 are the strap's edges at the
                ' cup top, set off from dpP0 by turns of gdRAngle. P2 and P3 are stepped twice
                ' StrapWidth from them and turned back, and P3 is raised 1/5 before the end line
                ' P2–P3 is drawn.
                dStrapWidthAdj = udtSetting.StrapWidth + udtSetting.StrapWidth * udtSetting.BraStretchReduction0

                Call Locate(dpP0, FUDartPoint, dStrapWidthAdj / 2, P0)
                Call LinePt(dpP0, P0, dStrapWidthAdj / 2, gdRAngle, P0)

                Call Locate(P0, dpP0, dStrapWidthAdj, P1)


                Call Locate(P0, P1, udtSetting.StrapWidth * 2, P2)
                Call Locate(P1, P0, udtSetting.StrapWidth * 2, P3)

                Call LinePt(P0, P2, udtSetting.StrapWidth * 2, -gdRAngle, P2)
                Call LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)

                P3.Y = P3.Y + 1 / 5

                Call AddLineBP(P2, P3)

                ' The neckline arc runs to P2 and the armhole arc to P3. Each bows through a point
                ' a quarter along from its start, dropped 1/10.
                Call Locate(CfTop, P0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(CfTop, P0, P2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, P2)

                Call Locate(FSSTop, P1, 1 / 4, P1)
                P1.Y = P1.Y - 1 / 10
                Call AddArcBP(FSSTop, P1, P3)
                gdFLTopBand = LENGTHOFARC(FSSTop, P1, P3)

            Case 3 'DK
                ' DK draws a single arc from CfTop through the cup top to FSSTop, so only the
                ' neckline elastic length is set.
                Call AddArcBP(CfTop, dpP0, FSSTop)
                gdNecklineElastic = LENGTHOFARC(CfTop, dpP0, FSSTop)
        End Select

        ' The bust seam CFUpperMid–MidBustCurve–UFSSMid is measured before it is drawn;
        ' DrawBraLowerCupHorizontal fits its own seam to this length.
        Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, MidBustCurve)
        dBraCupSeamLen = LENGTHOFARC(CFUpperMid, MidBustCurve, UFSSMid)
        Call AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)

        If udtStyle.BraCupShape = 4 Then
            Call CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            Call AddTextBP(MidBustCurve, gsPieceName)
        End If

        Call CircleMarking(CFUpperMid)

        ' A match mark goes 2 along the bust seam from its side seam end.
        Call LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P1)
        Call CircleMarking(P1)
        Call AddLineBP(UFSSMid, FSSTop)

        Call FilledCircleMarking(UFSSMid)

        ' The DrawDOGS line starts 1 below CfTop and ends 1 right of and 1 below FSSTop. P0 is
        ' then pulled 3/2 toward P1, and P1 is pulled 1 toward the new P0.
        P0.X = CfTop.X
        P0.Y = CfTop.Y - 1
        P1.X = FSSTop.X + 1
        P1.Y = FSSTop.Y - 1
        Call Locate(P0, P1, 3 / 2, P0)
        Call Locate(P1, P0, 1, P1)

        Call DrawDOGS(P0, P1)

        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = UFSSMid.Y + 1 + 1 / 2
        gsPieceName = "Upper Cup"
        Call DrawText(dpP0, 100)

        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

        ' AlignPieces receives the seam ends UFSSMid and CFUpperMid and the targets dpP0 and
        ' CFUpperMid. dpP0 lies level with CFUpperMid at UFSSMid's X, so the bust seam is brought
        ' level about its center front end.
        Call AlignPieces(100, UFSSMid, CFUpperMid, dpP0, CFUpperMid)

        ' The mastectomy pocket shares the cup's bust seam and lower side seam. Its top is an arc
        ' from the middle of the underarm side seam to a point 1/4 below CfTop, bowed 3/10 upward.
        If udtStyle.Mastectomy = True Then
            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)


            'Locate midpoint of underarm area
            Call LocateMid(FSSTop, UFSSMid, P0)

            Call Locate(CfTop, CFUpperMid, 1 / 4, P1)

            'Locate midpoint of P0 and P1
            Call LocateMid(P0, P1, P2)

            'Create mastectomy pocket sewing template
            P2.Y = P2.Y + 3 / 10
            Call AddArcBP(P0, P2, P1)
            Call AddLineBP(CFUpperMid, P1)

            Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, MidBustCurve)
            Call AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)

            If udtStyle.BraCupShape = 4 Then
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

        End If


    End Sub
    ''' <summary>
    ''' Draw Nursing Style Bra Cup
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawBraUpperCupNursingStyle()
        gdNecklineElastic = 0
        gdFLTopBand = 0

        LegLength = LINELENGTH(FUDartPoint, CfTop)
        ' This turn writes the shared CfTop and CFUpperMid, just as the plain upper cup does.
        Call LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)


        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        Call LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)

        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        Dim nBCupAdj As Double

        Select Case udtStyle.BraCupShape
            Case 0
                nBCupAdj = LegLength * 1 / 2
            Case 1
                nBCupAdj = LegLength * 3 / 8
            Case 2
                nBCupAdj = LegLength * 1 / 4
            Case 3
                nBCupAdj = LegLength * 1 / 8
            Case 4
                nBCupAdj = 0
        End Select


        dpP0.X = ShoulderLeft.X + udtSetting.FStrapOffset
        dpP0.Y = ShoulderLeft.Y

        Call FindInt(UFSSMid, CFUpperMid, FUDartPoint, dpP0, Int1)

        Call Locate(Int1, FUDartPoint, -udtSetting.BraHeight, dpP0)

        ' The strap width is widened by the upper cup stretch reduction, and P8 and P9 play the
        ' role of the strap end corners.
        dStrapWidthAdj = udtSetting.StrapWidth + udtSetting.StrapWidth * udtSetting.BraStretchReduction0

        Call Locate(dpP0, FUDartPoint, dStrapWidthAdj / 2, P0)
        Call LinePt(dpP0, P0, dStrapWidthAdj / 2, gdRAngle, P0)

        Dim P8 As New Point2d, P9 As New Point2d

        Call Locate(P0, dpP0, dStrapWidthAdj, P1)

        Call Locate(P0, P1, udtSetting.StrapWidth * 2, P8)
        Call Locate(P1, P0, udtSetting.StrapWidth * 2, P9)

        Call LinePt(P0, P8, udtSetting.StrapWidth * 2, -gdRAngle, P8)
        Call LinePt(P1, P9, udtSetting.StrapWidth * 2, gdRAngle, P9)

        P9.Y = P9.Y + 1 / 5

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        CfTop.X = CFUpperMid.X
        Dim MidCFUpperMid As New Point2d
        ' MidCFUpperMid, halfway up the center front edge, starts the cup's neckline. MidFSSMid,
        ' halfway between FSSMid and FSSTop, starts its armhole.
        Call LocateMid(CFUpperMid, CfTop, MidCFUpperMid)
        Call AddLineBP(MidCFUpperMid, CFUpperMid)


        Call Locate(MidCFUpperMid, P0, 1 / 4, P4)
        P4.Y = P4.Y - 1 / 10
        Dim P7 As New Point2d
        ' P7 and P10 are 3/8 along the underlay's arcs back from the strap corners. P10 is then
        ' placed StrapWidth less 1/10 from P7, so the cup's top edge P7–P10 has that fixed length.
        Call LocatePtArc(P8, P4, MidCFUpperMid, 3 / 8, P7)

        Call AddArcBP(MidCFUpperMid, P4, P7)
        ' The neckline elastic is measured on the cup's shortened arc, not on the underlay's full
        ' one.
        gdNecklineElastic = LENGTHOFARC(MidCFUpperMid, P4, P7)

        Dim MidFSSMid As New Point2d
        Call LocateMid(FSSMid, FSSTop, MidFSSMid)
        Call Locate(MidFSSMid, P1, 1 / 4, P5)
        P5.Y = P5.Y - 1 / 10
        Dim P10 As New Point2d
        Call LocatePtArc(P9, P5, MidFSSMid, 3 / 8, P10)

        Call Locate(P7, P10, udtSetting.StrapWidth - 1 / 10, P10)

        Call AddArcBP(MidFSSMid, P5, P10)

        gdFLTopBand = LENGTHOFARC(MidFSSMid, P5, P10)

        Call AddLineBP(P7, P10)

        Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, MidBustCurve)
        dBraCupSeamLen = LENGTHOFARC(CFUpperMid, MidBustCurve, UFSSMid)
        Call AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)

        If udtStyle.BraCupShape = 4 Then
            Call CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            Call AddTextBP(MidBustCurve, gsPieceName)
        End If

        Call CircleMarking(CFUpperMid)

        Call LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P4)
        Call CircleMarking(P4)
        Call AddLineBP(UFSSMid, MidFSSMid)

        Call FilledCircleMarking(UFSSMid)
        Call DrawMarkings(UFSSMid, CFUpperMid)

        ' Everything from here on belongs to the underlay on layer 103, which runs from CFUpperMid
        ' up to the full CfTop and FSSTop.
        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)

        Call AddLineBP(CFUpperMid, CfTop)
        Call AddLineBP(P8, P9)

        Call Locate(CfTop, P0, 1 / 4, P0)
        P0.Y = P0.Y - 1 / 10

        Call AddArcBP(CfTop, P0, P8)

        Call Locate(FSSTop, P1, 1 / 4, P1)
        P1.Y = P1.Y - 1 / 10

        Call AddArcBP(FSSTop, P1, P9)

        ' The underlay's bust seam is its own arc, bowed 1/10 upward at a point a quarter along
        ' from UFSSMid, rather than passing through MidBustCurve.
        Call Locate(UFSSMid, CFUpperMid, 1 / 4, P4)
        P4.Y = P4.Y + 1 / 10

        Call AddArcBP(UFSSMid, P4, CFUpperMid)
        Call CircleMarking(CFUpperMid)
        Call FilledCircleMarking(UFSSMid)
        Call AddLineBP(UFSSMid, FSSTop)

        dpP0.X = UFSSMid.X + 1
        dpP0.Y = UFSSMid.Y + 1

        dpP1.X = UFSSMid.X + 3
        dpP1.Y = UFSSMid.Y + 1


        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = UFSSMid.Y + 1
        gsPieceName = "Upper Cup"
        Call DrawText(dpP0, 100)

        dpP0.X = UFSSMid.X + 3
        dpP0.Y = UFSSMid.Y + 3
        gsPieceName = "Upper Cup Underlay"
        Call DrawText(dpP0, 103)

        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

    End Sub

    ''' <summary>
    ''' Draws Lower Bra Cup Src 10-21-03
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawBraLowerCupHorizontal()

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        ' A trial turn by -WaistDartAngle goes into P0. If P0 lands above bust height, CFLowerMid
        ' is turned by +WaistDartAngle instead; otherwise it takes the trial direction.
        Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)
        If P0.Y > FUDartPoint.Y Then
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If


        Dim nBCupAdj As Double


        ' Here the fractions apply to the distance from the bust point to CFLowerMid. Shape 4 also
        ' circles the bust point itself.
        Select Case udtStyle.BraCupShape
            Case 0
                nBCupAdj = LegLength * 1 / 2
            Case 1
                nBCupAdj = LegLength * 3 / 8
            Case 2
                nBCupAdj = LegLength * 1 / 4
            Case 3
                nBCupAdj = LegLength * 1 / 8
            Case 4
                nBCupAdj = 0

                Call CircleMarking(FUDartPoint)

                gsPieceName = "BP"
                Call AddTextBP(MidBustCurve, gsPieceName)


        End Select

        Call Locate(FUDartPoint, CFLowerMid, nBCupAdj, MidRtBustCurve)
        ' CFLowerMid is moved along the new bust seam arc until the arc from LFSSMid measures
        ' dBraCupSeamLen. The upper and lower cup seams then have the same length, which is why
        ' the upper cup must be drawn first.
        Call LocatePtArc(LFSSMid, MidRtBustCurve, CFLowerMid, dBraCupSeamLen, CFLowerMid)

        Call AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
        Call CircleMarking(CFLowerMid)
        Call AddArcBP(LFSSMid, WaistLeft, CFLowerMid)

        ' The full band (1) gets one notch at the middle of the wire arc. The partial band (2)
        ' gets two: one half LtWireCurveLength from the side, and one half RtWireCurveLength from
        ' center front.
        If udtStyle.BraLowerBand = 1 Then
            Call LocateMidArc(LFSSMid, WaistLeft, CFLowerMid, dpP0)
            Call FilledRectangleMarking(dpP0)
        ElseIf udtStyle.BraLowerBand = 2 Then
            Call LocatePtArc(UFSSMid, WaistLeft, CFLowerMid, LtWireCurveLength / 2, dpP0)
            Call FilledRectangleMarking(dpP0)

            Call LocatePtArc(CFLowerMid, WaistLeft, UFSSMid, RtWireCurveLength / 2, dpP0)
            Call FilledRectangleMarking(dpP0)
        End If

        Call FilledCircleMarking(LFSSMid)
        Call LocatePtArc(LFSSMid, MidRtBustCurve, CFLowerMid, 2, P1)
        Call CircleMarking(P1)

        ' The DrawDOGS line runs from the bust seam's middle point to 1/2 above WaistLeft.
        dpP0.X = WaistLeft.X
        dpP0.Y = WaistLeft.Y + 1 / 2
        Call DrawDOGS(MidRtBustCurve, dpP0)

        dpP0.X = FUDartPoint.X - 2
        dpP0.Y = FUDartPoint.Y - 2
        gsPieceName = "Lower Bra Cup"
        Call DrawText(dpP0, 102)

        ' The mastectomy labels are stacked 1/4 and 3/8 below the piece name.
        If udtStyle.Mastectomy = True Then
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2 - 1 / 4
            gsPieceName = "Lower Mastectomy Pocket"
            Call AddTextBP(dpP0, gsPieceName)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2 - 3 / 8
            gsPieceName = "Cut Four"
            Call AddTextBP(dpP0, gsPieceName)
        End If

        dpP0.X = LFSSMid.X
        dpP0.Y = CFLowerMid.Y

        ' The piece is aligned the same way as the upper cup, bringing the bust seam level at its
        ' center front end.
        Call AlignPieces(102, LFSSMid, CFLowerMid, dpP0, CFLowerMid)

    End Sub
    ''' <summary>
    ''' Draws Lower Bra Two Side Cups
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub LowerBraCupHorizontalTwoPc()
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)
        If P0.Y > FUDartPoint.Y Then
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        Dim nBCupAdj As Double

        Select Case udtStyle.BraCupShape
            Case 0
                nBCupAdj = LegLength * 1 / 2
            Case 1
                nBCupAdj = LegLength * 3 / 8
            Case 2
                nBCupAdj = LegLength * 1 / 4
            Case 3
                nBCupAdj = LegLength * 1 / 8
            Case 4
                nBCupAdj = 0
        End Select

        ' MidBustCurve is rewritten here as the lower bust seam's middle point; it is also where
        ' the two pieces' dividing seam starts.
        Call Locate(FUDartPoint, CFLowerMid, nBCupAdj, MidBustCurve)
        Call LocatePtArc(LFSSMid, MidBustCurve, CFLowerMid, 1 / 4, MidLtBustCurve)
        Call LocatePtArc(CFLowerMid, MidBustCurve, LFSSMid, 1 / 4, MidRtBustCurve)

        Call LocatePtArc(LFSSMid, WaistLeft, CFLowerMid, 1 / 4, LtWireCurve)
        Call LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, 1 / 4, RtWireCurve)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        Call AddArcBP(LFSSMid, MidLtBustCurve, MidBustCurve)
        Call AddArcBP(LFSSMid, LtWireCurve, WaistLeft)

        Call LocateMid(MidBustCurve, WaistLeft, P0)
        P0.X = P0.X + 1 / 5
        Call AddArcBP(MidBustCurve, P0, WaistLeft)

        Call FilledCircleMarking(LFSSMid)
        ' The DrawDOGS line spans the dividing seam, with each end 1/2 in from the seam's ends.
        Call Locate(WaistLeft, MidBustCurve, 1 / 2, P0)
        Call Locate(MidBustCurve, WaistLeft, 1 / 2, P1)

        Call DrawDOGS(P0, P1)

        Call LocatePtArc(LFSSMid, MidLtBustCurve, MidBustCurve, 2, P1)
        Call CircleMarking(P1)

        If udtStyle.BraCupShape = 4 Then
            Call CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            Call AddTextBP(MidBustCurve, gsPieceName)
        End If

        Call FilledRectangleMarking(WaistLeft)

        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)
        Call AddArcBP(CFLowerMid, MidRtBustCurve, MidBustCurve)
        Call AddArcBP(CFLowerMid, RtWireCurve, WaistLeft)

        Call LocateMid(MidBustCurve, WaistLeft, P0)
        P0.X = P0.X - 1 / 5
        Call AddArcBP(MidBustCurve, P0, WaistLeft)
        Call CircleMarking(CFLowerMid)
        Call Locate(WaistLeft, MidBustCurve, 1 / 2, P0)
        Call Locate(MidBustCurve, WaistLeft, 1 / 2, P1)

        Call DrawDOGS(P0, P1)

        If udtStyle.BraCupShape = 4 Then
            Call CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            Call AddTextBP(MidBustCurve, gsPieceName)
        End If

        Call FilledRectangleMarking(WaistLeft)

        dpP0.X = FUDartPoint.X - 3
        dpP0.Y = FUDartPoint.Y - 2
        gsPieceName = "Lower Bra Cup Left Side"
        Call DrawText(dpP0, 102)

        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = FUDartPoint.Y - 4
        gsPieceName = "Lower Bra Cup Right Side"
        Call DrawText(dpP0, 107)

    End Sub


    ''' <summary>
    ''' Draws the upper cup for diagonal seaming. Its lower edge runs from LtDiagTop, one third
    ''' along the top edge, to RtDiagBottom, a wire arc point carried into the upper cup's frame.
    ''' The seam's middle point is lowered in 1/10 steps until the seam is longer than the lower
    ''' cup's estimated seam. LtDiagTop, LtDiagBottom, SSDartAngle and UpperBustSeamLength are left
    ''' for DrawBraLowerCupDiagonal.
    ''' </summary>
    Friend Sub DrawBraUpperCupDiagonal()

        gdNecklineElastic = 0
        gdFLTopBand = 0

        LegLength = LINELENGTH(FUDartPoint, CfTop)
        Call LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)


        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        Call LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)

        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        ' CFLowerMid is turned with the same direction test as the horizontal lower cup, because
        ' the diagonal seam point is taken on the lower wire arc.
        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)

        If P0.Y > FUDartPoint.Y Then
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        ' LtDiagBottom lies one third of the wire arc from CFLowerMid, and the two points 1/4
        ' along from each end are stored as arc through-points.
        LegLength = LENGTHOFARC(CFLowerMid, WaistLeft, LFSSMid)
        Call LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, LegLength / 3, LtDiagBottom)
        Call LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, 1 / 4, MidRtDiagBottom)
        Call LocatePtArc(LFSSMid, WaistLeft, CFLowerMid, 1 / 4, MidLtDiagBottom)

        SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)
        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y

        ' LtDiagBottom is turned by the angle from CFLowerMid to bust height, giving P0. P0 is
        ' then turned by the angle from bust height to CFUpperMid, giving RtDiagBottom.
        HorizontalDartAngle = CalcAngle(FUDartPoint, CFLowerMid, dpP0)

        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        Call LinePt(FUDartPoint, LtDiagBottom, LegLength, HorizontalDartAngle, P0)

        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y

        HorizontalDartAngle = CalcAngle(FUDartPoint, dpP0, CFUpperMid)

        LegLength = LINELENGTH(FUDartPoint, P0)
        Call LinePt(FUDartPoint, P0, LegLength, HorizontalDartAngle, RtDiagBottom)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' The cup shape fractions here apply to the distance from the bust point to RtDiagBottom.
        LegLength = LINELENGTH(FUDartPoint, RtDiagBottom)

        Dim nBCupAdj As Double

        Select Case udtStyle.BraCupShape
            Case 0
                nBCupAdj = LegLength * 1 / 2
            Case 1
                nBCupAdj = LegLength * 3 / 8
            Case 2
                nBCupAdj = LegLength * 1 / 4
            Case 3
                nBCupAdj = LegLength * 1 / 8
            Case 4
                nBCupAdj = 0
        End Select

        CfTop.X = CFUpperMid.X
        Call Locate(CFUpperMid, CfTop, udtSetting.BraCfHeight, CfTop)
        Call AddLineBP(CFUpperMid, CfTop)

        dpP0.X = ShoulderLeft.X + udtSetting.FStrapOffset
        dpP0.Y = ShoulderLeft.Y


        Call FindInt(UFSSMid, CFUpperMid, FUDartPoint, dpP0, Int1)
        Call Locate(Int1, FUDartPoint, -udtSetting.BraHeight, dpP0)

        Dim TopArcPt As New Point2d

        Select Case udtStyle.BraUpperCupStyle
            Case 1 'Shared Ribbing
                ' Shared ribbing places LtDiagTop one third along the armhole arc from FSSTop. It
                ' then draws and measures only the part from LtDiagTop to the cup top, because the
                ' lower cup takes the rest.
                Call Locate(CfTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 20
                Call AddArcBP(CfTop, P0, dpP0)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, dpP0)

                Call Locate(dpP0, FSSTop, 1 / 4, TopArcPt)
                TopArcPt.Y = TopArcPt.Y - 1 / 20
                LegLength = LENGTHOFARC(FSSTop, TopArcPt, dpP0)
                Call LocatePtArc(FSSTop, TopArcPt, dpP0, LegLength / 3, LtDiagTop)

                Call AddArcBP(LtDiagTop, TopArcPt, dpP0)
                gdFLTopBand = LENGTHOFARC(LtDiagTop, TopArcPt, dpP0)

            Case 2 'Wide Shoulder Ribbing

                ' The wide shoulder strap corners are built as in DrawBraUpperCup, but TopArcPt
                ' holds the first corner. LtDiagTop is one third along the armhole arc, with
                ' MidLtDiagTop 1/4 beyond it as the through-point.
                dStrapWidthAdj = udtSetting.StrapWidth + udtSetting.StrapWidth * udtSetting.BraStretchReduction0

                Call Locate(dpP0, FUDartPoint, dStrapWidthAdj / 2, TopArcPt)
                Call LinePt(dpP0, TopArcPt, dStrapWidthAdj / 2, gdRAngle, TopArcPt)

                Call Locate(TopArcPt, dpP0, dStrapWidthAdj, P1)

                Call Locate(TopArcPt, P1, udtSetting.StrapWidth * 2, P2)
                Call Locate(P1, TopArcPt, udtSetting.StrapWidth * 2, P3)

                Call LinePt(TopArcPt, P2, udtSetting.StrapWidth * 2, -gdRAngle, P2)
                Call LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)

                P3.Y = P3.Y + 1 / 5

                Call AddLineBP(P2, P3)

                Call Locate(CfTop, TopArcPt, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(CfTop, P0, P2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, P2)

                Call Locate(FSSTop, P1, 1 / 4, P1)
                P1.Y = P1.Y - 1 / 10

                LegLength = LENGTHOFARC(FSSTop, P1, P3)
                Call LocatePtArc(FSSTop, P1, P3, LegLength / 3, LtDiagTop)
                Call LocatePtArc(FSSTop, P1, P3, LegLength / 3 + 1 / 4, MidLtDiagTop)

                Call AddArcBP(LtDiagTop, MidLtDiagTop, P3)
                gdFLTopBand = LENGTHOFARC(LtDiagTop, MidLtDiagTop, P3)

            Case 3 'DK
                ' DK measures its single top arc and starts the upper cup's part at LtDiagTop, one
                ' third of the way from FSSTop.
                LegLength = LENGTHOFARC(CfTop, dpP0, FSSTop)
                Call LocatePtArc(FSSTop, dpP0, CfTop, LegLength / 3, LtDiagTop)
                Call AddArcBP(CfTop, dpP0, LtDiagTop)
                gdNecklineElastic = LENGTHOFARC(CfTop, dpP0, LtDiagTop)
        End Select

        Call RectangleMarking(LtDiagTop)

        ' The center front edge to RtDiagBottom bows 1/20 right at its quarter point. For the
        ' partial band, a notch sits half RtWireCurveLength along it.
        Call Locate(CFUpperMid, RtDiagBottom, 1 / 4, P0)
        P0.X = P0.X + 1 / 20
        Call AddArcBP(CFUpperMid, P0, RtDiagBottom)

        If udtStyle.BraLowerBand = 2 Then
            Call LocatePtArc(CFUpperMid, P0, RtDiagBottom, RtWireCurveLength / 2, dpP0)
            Call FilledRectangleMarking(dpP0)
        End If

        Call Locate(FUDartPoint, RtDiagBottom, nBCupAdj, MidBustCurve)

        UpperBustSeamLength = Math.Round(LENGTHOFARC(RtDiagBottom, MidBustCurve, LtDiagTop), 1)
        Dim SavedDiagBottom As New Point2d
        SavedDiagBottom.X = LtDiagBottom.X
        SavedDiagBottom.Y = LtDiagBottom.Y
        ' The estimate uses the same turn and the same fractions as DrawBraLowerCupDiagonal, so
        ' the upper seam is compared with the arc that cup will start from.
        LowerBustSeamLength = GetLowerBustlineSeamLength()
        ' The estimate rotates LtDiagBottom; the lower cup applies that rotation itself.
        LtDiagBottom.X = SavedDiagBottom.X
        LtDiagBottom.Y = SavedDiagBottom.Y

        If UpperBustSeamLength < LowerBustSeamLength Then
            ' Both lengths are rounded to 0.1. While the upper seam is not strictly longer,
            ' MidBustCurve drops 1/10 and the seam is measured again; upper 4.3 against lower 4.5,
            ' for example, keeps stepping until the upper seam rounds to 4.6 or more. Equal
            ' rounded lengths skip the loop because of the outer test.
            Do Until UpperBustSeamLength > LowerBustSeamLength
                MidBustCurve.Y = MidBustCurve.Y - 1 / 10

                UpperBustSeamLength = Math.Round(LENGTHOFARC(RtDiagBottom, MidBustCurve, LtDiagTop), 1)
            Loop
        End If

        Call AddArcBP(RtDiagBottom, MidBustCurve, LtDiagTop)

        If udtStyle.BraCupShape = 4 Then
            Call CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            Call AddTextBP(MidBustCurve, gsPieceName)
        End If

        Call CircleMarking(CFUpperMid)

        ' A filled match mark goes 2 along the seam from LtDiagTop, the side where the lower cup
        ' places its own filled mark.
        Call LocatePtArc(LtDiagTop, MidBustCurve, RtDiagBottom, 2, P1)
        Call FilledCircleMarking(P1)
        Call CircleMarking(RtDiagBottom)

        ' The DrawDOGS line runs 1 1/2 below CFUpperMid and TopArcPt.
        P0.X = CFUpperMid.X
        P0.Y = CFUpperMid.Y - 1 - 1 / 2
        P1.X = TopArcPt.X
        P1.Y = TopArcPt.Y - 1 - 1 / 2

        Call DrawDOGS(P0, P1)

        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = UFSSMid.Y + 1 + 1
        gsPieceName = "Upper Cup"
        Call DrawText(dpP0, 100)

        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

    End Sub
    ''' <summary>
    ''' Draws the lower cup for diagonal seaming on layer 102 from the points left by
    ''' DrawBraUpperCupDiagonal. Its top runs from LtDiagTop to FSSTop, its bust seam from LtDiagTop
    ''' to LtDiagBottom, and its wire edge from UFSSMid to LtDiagBottom. The seam's middle point
    ''' moves right in 1/10 steps until this seam is longer than the upper cup's.
    ''' </summary>
    Friend Sub DrawBraLowerCupDiagonal()

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)

        Call AddLineBP(LtDiagTop, FSSTop)
        Call RectangleMarking(LtDiagTop)

        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        ' LtDiagBottom is turned by -SSDartAngle once here. The upper cup restored it after its
        ' estimate, so this is the only turn applied to it.
        Call LinePt(FUDartPoint, LtDiagBottom, LegLength, -SSDartAngle, LtDiagBottom)

        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)

        Dim nBCupAdj As Double

        ' The lower diagonal seam uses larger fractions than the upper cup. A distance of 4, for
        ' example, gives 3, 2.5, 1.5, 1 or 0 for shapes 0 to 4.
        Select Case udtStyle.BraCupShape
            Case 0
                nBCupAdj = LegLength * 3 / 4
            Case 1
                nBCupAdj = LegLength * 5 / 8
            Case 2
                nBCupAdj = LegLength * 3 / 8
            Case 3
                nBCupAdj = LegLength * 1 / 4
            Case 4
                nBCupAdj = 0
        End Select

        ' The wire edge bows through a point a quarter along from UFSSMid, moved 0.08 left.
        Call Locate(UFSSMid, LtDiagBottom, 1 / 4, MidLtDiagBottom)
        MidLtDiagBottom.X = MidLtDiagBottom.X - 0.08

        Call AddArcBP(UFSSMid, MidLtDiagBottom, LtDiagBottom)
        Call AddLineBP(UFSSMid, FSSTop)

        Call Locate(FUDartPoint, LtDiagBottom, nBCupAdj, MidLtBustCurve)

        LowerBustSeamLength = Math.Round(LENGTHOFARC(LtDiagTop, MidLtBustCurve, LtDiagBottom), 1)

        If UpperBustSeamLength > LowerBustSeamLength Then
            ' This mirrors the upper cup's loop. While the lower seam is not strictly longer,
            ' MidLtBustCurve moves 1/10 right and the seam is measured again; upper 4.6 against
            ' lower 4.5, for example, stops once the lower seam rounds to 4.7 or more.
            Do Until UpperBustSeamLength < LowerBustSeamLength
                MidLtBustCurve.X = MidLtBustCurve.X + 1 / 10
                LowerBustSeamLength = Math.Round(LENGTHOFARC(LtDiagTop, MidLtBustCurve, LtDiagBottom), 1)
            Loop
        End If

        Call AddArcBP(LtDiagTop, MidLtBustCurve, LtDiagBottom)
        Call LocatePtArc(LtDiagTop, MidLtBustCurve, LtDiagBottom, 2, P1)
        Call FilledCircleMarking(P1)
        Call CircleMarking(LtDiagBottom)


        ' The full band notch sits the whole LtWireCurveLength along the wire edge, and the
        ' partial band notch sits half that.
        If udtStyle.BraLowerBand = 1 Then
            Call LocatePtArc(UFSSMid, MidLtDiagBottom, LtDiagBottom, LtWireCurveLength, dpP0)
            Call FilledRectangleMarking(dpP0)
        ElseIf udtStyle.BraLowerBand = 2 Then
            Call LocatePtArc(UFSSMid, MidLtDiagBottom, LtDiagBottom, LtWireCurveLength / 2, dpP0)
            Call FilledRectangleMarking(dpP0)
        End If

        If udtStyle.BraCupShape = 4 Then
            Call CircleMarking(MidLtBustCurve)
            gsPieceName = "BP"
            Call AddTextBP(MidLtBustCurve, gsPieceName)
        End If

        Call FilledCircleMarking(UFSSMid)
        Call Locate(MidLtBustCurve, MidLtDiagBottom, 1 / 2, P0)
        Call Locate(MidLtDiagBottom, MidLtBustCurve, 1 / 2, P1)

        Call DrawDOGS(P0, P1)


        dpP0.X = FUDartPoint.X - 4
        dpP0.Y = FUDartPoint.Y + 1
        gsPieceName = "Lower Bra Cup"
        Call DrawText(dpP0, 102)

        dpP0.X = LFSSMid.X
        dpP0.Y = CFLowerMid.Y

    End Sub

    ''' <summary>
    ''' Draws Bra Back Partial Band
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawBraBackPartialBand()

        gdBLTopBand = 0.0
        gdBRTopBand = 0.0
        gdBLBottomBand = 0.0
        gdBMidBottomBand = 0.0

        Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 1 / 20
        ' Both angles are measured between the cup edges the upper and lower cups left behind, so
        ' this routine runs after the cups.
        CFDartAngle = CalcAngle(FUDartPoint, CFLowerMid, CFUpperMid)
        SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)

        LegLength = LINELENGTH(FUDartPoint, WaistRight)
        Call LinePt(FUDartPoint, WaistRight, LegLength, CFDartAngle, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, WaistLeft)
        Call LinePt(FUDartPoint, WaistLeft, LegLength, -SSDartAngle, WaistLeft)

        Call Locate(CFUpperMid, WaistRight, 1 / 4, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 1 / 10
        Call Locate(UFSSMid, WaistLeft, 1 / 4, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10

        If udtSetting.SeamAll < udtSetting.BraBand Then
            dBraBandDiff = udtSetting.BraBand - udtSetting.SeamAll
        End If

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Dim CBCurvePt As New Point2d

        ' cTemp is the center piece's wire drop; CPCfUpperMid.Y 10 and CPWaistRight.Y 7.5, for
        ' example, give 2.5. WaistLeft is first aimed LtWireCurveLength right of UFSSMid and that
        ' far below it, and is then cut back along the arc.
        Dim cTemp As Double = CPCfUpperMid.Y - CPWaistRight.Y

        WaistLeft.X = UFSSMid.X + LtWireCurveLength
        WaistLeft.Y = UFSSMid.Y - cTemp

        Call Locate(WaistLeft, UFSSMid, 1 / 4, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10

        Call LocatePtArc(UFSSMid, MidLtWireCurve, WaistLeft, LtWireCurveLength / 2, WaistLeft)

        Call Locate(WaistLeft, UFSSMid, 1 / 4, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10

        ' The offset is added to the shared BDartPoint, so each call moves it again.
        BDartPoint.X = BDartPoint.X + udtSetting.BStrapOffset

        Select Case udtStyle.BraBackStyle
            Case 1 'Shared Ribbing
                Call AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                Call AddLineBP(FSSTop, UFSSMid)

                ' The strap point sits StrapWidth above the moved dart apex. The armhole arc from
                ' it to FSSTop is stored as the right top band, and a second arc joins it to
                ' CBTop.
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Call Locate(FSSTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 20
                Call AddArcBP(dpP0, P0, FSSTop)
                gdBRTopBand = LENGTHOFARC(dpP0, P0, FSSTop)

                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Call Locate(CBTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(CBTop, P0, dpP0)

                Call AddLineBP(CBTop, CBBottom)

                ' CBCurvePt is CBTop turned about CBBottom by -gdRAngle at the center back length.
                ' The bottom arc passes through it on its way from CBBottom to WaistLeft, and its
                ' length is stored as the left bottom band.
                LegLength = LINELENGTH(CBTop, CBBottom)
                Call LinePt(CBBottom, CBTop, LegLength, -gdRAngle, CBCurvePt)
                Call AddArcBP(CBBottom, CBCurvePt, WaistLeft)
                gdBLBottomBand = LENGTHOFARC(CBBottom, CBCurvePt, WaistLeft)

                Call FilledRectangleMarking(WaistLeft)
                Call FilledCircleMarking(UFSSMid)


                ' The DrawDOGS line starts at the middle of center back and runs 8 along the
                ' direction found by turning toward CBTop by -gdRAngle.
                Call LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                Call LinePt(P0, CBTop, LegLength, -gdRAngle, P1)

                Call Locate(P0, P1, 8, P1)
                Call DrawDOGS(P0, P1)

            Case 3
                ' Style 3 has a straight top edge from FSSTop to CBTop. A circle mark 3 plus half
                ' the dart width from CBTop matches the dart offset used in UnderwireBraBase.
                Call AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                Call AddLineBP(FSSTop, UFSSMid)


                Call AddLineBP(FSSTop, CBTop)

                gdBRTopBand = LINELENGTH(FSSTop, CBTop)
                LegLength = 3 + BWaistDart / 2
                Call Locate(CBTop, FSSTop, LegLength, P0)

                Call CircleMarking(P0)
                Call AddLineBP(CBTop, CBBottom)

                LegLength = LINELENGTH(CBTop, CBBottom)

                Call LinePt(CBBottom, CBTop, LegLength, -gdRAngle, CBCurvePt)
                Call AddArcBP(CBBottom, CBCurvePt, WaistLeft)
                gdBLBottomBand = LENGTHOFARC(CBBottom, CBCurvePt, WaistLeft)

                Call FilledRectangleMarking(WaistLeft)
                Call FilledCircleMarking(UFSSMid)

                Call LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                Call LinePt(P0, CBTop, LegLength, -gdRAngle, P1)

                Call Locate(P0, P1, 8, P1)
                Call DrawDOGS(P0, P1)
        End Select

        dpP0.X = UFSSMid.X - 2
        dpP0.Y = UFSSMid.Y - 1 / 2
        gsPieceName = "Bra Back"
        Call DrawText(dpP0, 104)

    End Sub
    ''' <summary>
    ''' Draws bra back full band
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawBraBackFullBand()

        gdBLTopBand = 0.0
        gdBRTopBand = 0.0
        gdBLBottomBand = 0.0
        gdBRBottomBand = 0.0
        gdBMidBottomBand = 0.0

        Call Locate(WaistRight, CFLowerMid, 1 / 4, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 1 / 20
        CFDartAngle = CalcAngle(FUDartPoint, CFLowerMid, CFUpperMid)
        SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)

        LegLength = LINELENGTH(FUDartPoint, WaistRight)
        Call LinePt(FUDartPoint, WaistRight, LegLength, CFDartAngle, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, WaistLeft)
        Call LinePt(FUDartPoint, WaistLeft, LegLength, -SSDartAngle, WaistLeft)

        Call Locate(CFUpperMid, WaistRight, 1 / 4, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 1 / 10
        Call Locate(UFSSMid, WaistLeft, 1 / 4, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10

        If udtSetting.SeamAll < udtSetting.BraBand Then
            dBraBandDiff = udtSetting.BraBand - udtSetting.SeamAll
        End If

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Dim CBCurvePt As New Point2d
        Dim BandPt As New Point2d
        Dim cTemp As Double = CPCfUpperMid.Y - CPWaistRight.Y

        WaistLeft.X = UFSSMid.X + LtWireCurveLength
        WaistLeft.Y = UFSSMid.Y - cTemp

        Call Locate(WaistLeft, UFSSMid, 1 / 4, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10

        ' The full band keeps the whole LtWireCurveLength, where the partial band keeps half.
        Call LocatePtArc(UFSSMid, MidLtWireCurve, WaistLeft, LtWireCurveLength, WaistLeft)

        Call Locate(WaistLeft, UFSSMid, 1 / 4, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 1 / 10

        BDartPoint.X = BDartPoint.X + udtSetting.BStrapOffset

        Select Case udtStyle.BraBackStyle
            Case 1
                Call AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - udtSetting.BraBand * 2
                Call AddLineBP(WaistLeft, dpP0)
                Call AddLineBP(FSSTop, UFSSMid)

                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Call Locate(FSSTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(dpP0, P0, FSSTop)
                gdBRTopBand = LENGTHOFARC(dpP0, P0, FSSTop)


                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Call Locate(CBTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(CBTop, P0, dpP0)
                Call AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                Call LinePt(CBBottom, CBTop, LegLength, -gdRAngle, CBCurvePt)

                ' P1 is halfway along the wire arc from WaistLeft, and P2 is twice BraBand closer
                ' to WaistLeft. BandPt is P2 turned about P1 by -gdRAngle at twice BraBand. Styles
                ' 1 and 3 then move it 2 left and 1/4 down.
                Call LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2, P1)
                Call LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2 - udtSetting.BraBand * 2, P2)
                Call LinePt(P1, P2, udtSetting.BraBand * 2, -gdRAngle, BandPt)
                BandPt.X = BandPt.X - 2
                BandPt.Y = BandPt.Y - 1 / 4

                ' The band's lower edge bows through a point 1/4 left of the band bottom on its
                ' way to BandPt, and it is stored as the right bottom band.
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - udtSetting.BraBand * 2
                dpP1.X = WaistLeft.X - 1 / 4
                dpP1.Y = WaistLeft.Y - udtSetting.BraBand * 2
                Call AddArcBP(dpP0, dpP1, BandPt)
                gdBRBottomBand = LENGTHOFARC(dpP0, dpP1, BandPt)

                Call AddArcBP(CBBottom, CBCurvePt, BandPt)
                gdBLBottomBand = LENGTHOFARC(CBBottom, CBCurvePt, BandPt)
                Call FilledRectangleMarking(WaistLeft)
                Call FilledCircleMarking(UFSSMid)

                Call LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                Call LinePt(P0, CBTop, LegLength, -gdRAngle, P1)

                Call Locate(P0, P1, 8, P1)
                Call DrawDOGS(P0, P1)

            Case 2
                Call AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - udtSetting.BraBand * 2
                Call AddLineBP(WaistLeft, dpP0)
                Call AddLineBP(FSSTop, UFSSMid)

                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Call Locate(SSTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10

                Call AddArcBP(dpP0, P0, FSSTop)
                gdBRTopBand = LENGTHOFARC(dpP0, P0, FSSTop)
                LegLength = LENGTHOFARC(FSSTop, P0, dpP0)
                Call LocatePtArc(FSSTop, P0, dpP0, LegLength / 4, P1)
                ' Style 2 draws the center back part on layer 105, so the top band between FSSTop
                ' and the strap point belongs to layer 104 alone.
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)

                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Call Locate(CBTop, dpP0, 1 / 4, P0)
                P0.Y = P0.Y - 1 / 10
                Call AddArcBP(CBTop, P0, dpP0)
                Call AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                Call LinePt(CBBottom, CBTop, LegLength, -gdRAngle, CBCurvePt)

                Call LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2, P1)
                Call LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2 - udtSetting.BraBand * 2, P2)
                Call LinePt(P1, P2, udtSetting.BraBand * 2, -gdRAngle, BandPt)

                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - udtSetting.BraBand * 2
                dpP1.X = WaistLeft.X - 1 / 4
                dpP1.Y = WaistLeft.Y - udtSetting.BraBand * 2

                Call AddArcBP(dpP0, dpP1, BandPt)
                gdBRBottomBand = LENGTHOFARC(dpP0, dpP1, BandPt)

                Call AddArcBP(CBBottom, CBCurvePt, BandPt)
                gdBLBottomBand = LENGTHOFARC(CBBottom, CBCurvePt, BandPt)
                Call FilledRectangleMarking(WaistLeft)
                Call FilledCircleMarking(UFSSMid)

            Case 3
                Call AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - udtSetting.BraBand * 2
                Call AddLineBP(WaistLeft, dpP0)
                Call AddLineBP(FSSTop, UFSSMid)
                Call AddLineBP(FSSTop, CBTop)
                gdBRTopBand = LINELENGTH(FSSTop, CBTop)
                ' Style 3 marks the dart position 3 plus half the dart width from CBTop, as in the
                ' partial band.
                LegLength = 3 + BWaistDart / 2
                Call Locate(CBTop, FSSTop, LegLength, P0)
                Call CircleMarking(P0)
                Call AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                Call LinePt(CBBottom, CBTop, LegLength, -gdRAngle, CBCurvePt)

                Call LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2, P1)
                Call LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2 - udtSetting.BraBand * 2, P2)
                Call LinePt(P1, P2, udtSetting.BraBand * 2, -gdRAngle, BandPt)
                BandPt.X = BandPt.X - 2
                BandPt.Y = BandPt.Y - 1 / 4
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - udtSetting.BraBand * 2
                dpP1.X = WaistLeft.X - 1 / 4
                dpP1.Y = WaistLeft.Y - udtSetting.BraBand * 2
                Call AddArcBP(dpP0, dpP1, BandPt)
                gdBRBottomBand = LENGTHOFARC(dpP0, dpP1, BandPt)

                Call AddArcBP(CBBottom, CBCurvePt, BandPt)
                gdBLBottomBand = LENGTHOFARC(CBBottom, CBCurvePt, BandPt)
                Call FilledRectangleMarking(WaistLeft)
                Call FilledCircleMarking(UFSSMid)

                Call LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                Call LinePt(P0, CBTop, LegLength, -gdRAngle, P1)

                Call Locate(P0, P1, 8, P1)
                Call DrawDOGS(P0, P1)

        End Select

        dpP0.X = UFSSMid.X - 2
        dpP0.Y = UFSSMid.Y - 1 / 2
        gsPieceName = "Bra Back"
        Call DrawText(dpP0, 104)

    End Sub
    ''' <summary>
    ''' Draws Bra Template Layer Only for Stretch Bra Styles
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ShapeTemplate()
        Try


            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'copy global data to local data
            Call BraBustCupAdjustment(BustAdj)
            Call GetFrontBraDartPoint(FUDartPoint)
            Call GetChest(FChest, BChest)
            Call GetBraChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cb / 2

            CbWaist = Depth + 1 - udtMeas.Cb / 2
            FUDartPoint.X = FUDartPoint.X + udtSetting.BraCfWidth / 2
            'call function to center back waist dart point under top of dart, adjusted to lhs of Cf
            BWaistDart = BraBackDartWidth() 'calculate back waist dart width

            Call LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            Call LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)
            Call CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            nBodyWidth = -(ArmDepth.X - BChest)

            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            Call LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Adjust Shoulder points to shoulder dart point height on CF
            Call Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            'Adjust Bust/Shoulder Dart in open to 1/8" to make new shoulder point
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)

            'Fixed 77
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            Call LinePt(FUDartPoint, ShoulderLeft, LegLength, SideDartAngle / 4, ShoulderLeft)

            CfTop.X = 0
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
            CBTop.Y = FUDartPoint.Y + 1 / 2
            CBBottom.X = -nBodyWidth
            ' Here center back drops only BraCbHeight less 1/2, without BraBand, and FSSTop is not
            ' raised by BraUnderarmHeight, so these points differ from the drawn bra's.
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 1 / 2)
            BDartPoint.X = -(nBodyWidth - 3 - BWaistDart / 2)
            BDartPoint.Y = FUDartPoint.Y + 1   '3

            'Draw Back Waist Dart
            BWaistRight.X = -(nBodyWidth - 3 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(nBodyWidth - 3)
            BWaistLeft.Y = 0
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            'IGS 019 - 00
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 1 / 4, BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 1 / 4, BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            'Draw Back Side Seam Lines
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1
            Call FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Call Locate(SSTop, dpP1, udtSetting.BraCbHeight + 1 / 2, SSBottom)

            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP1.Y = FUDartPoint.Y - 1
            Call FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)
            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5
            Call FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            FSSBottom.X = FSSBottom.X + 3 / 8


            'Set intermediate point on FSS at center front guideline
            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            Call FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            'Curve leg length determined
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)


            Call Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)

            Call Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)

            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight

            ' The signed difference is compared here, so a curve shorter than BustCurve leaves the
            ' side seam unsplit. A longer curve moves each edge a sixth of the excess; 14 against
            ' 13, for example, gives about 0.167.
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                'Side seam points stay at FSSMid
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                Dim wAmt As Double = (CurveLength4 - udtMeas.BustCurve) / 6

                Call Locate(FSSTop, FSSMid, 3 / 20, FSSTop)

                Call Locate(FSSMid, FSSTop, wAmt, UFSSMid)
                Call Locate(CFUpperMid, CfTop, wAmt, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight


                Call LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, wAmt, LFSSMid)


                Call LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, wAmt, CFLowerMid)


                Call LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, wAmt, WaistLeft)
                Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

                Call LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, wAmt, WaistRight)
                Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If


            ' CFLowerMid is always turned by -WaistDartAngle here, without the direction test the
            ' lower cups use.
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, CfTop)
            Call LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)

            LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
            Call LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)

            LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
            Call LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

            Dim nBCupAdj As Double

            ' Four bust seams, through points 1/2, 3/8, 1/4 and 1/8 of the way from the bust
            ' point, plus one through the bust point itself, share the same ends so the cup shapes
            ' can be compared.
            nBCupAdj = LegLength * 1 / 2
            Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, P0)
            Call AddArcBP(CFUpperMid, P0, UFSSMid)


            nBCupAdj = LegLength * 3 / 8
            Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, P0)
            Call AddArcBP(CFUpperMid, P0, UFSSMid)


            nBCupAdj = LegLength * 1 / 4
            Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, P0)
            Call AddArcBP(CFUpperMid, P0, UFSSMid)


            nBCupAdj = LegLength * 1 / 8
            Call Locate(FUDartPoint, CFUpperMid, nBCupAdj, P0)
            Call AddArcBP(CFUpperMid, P0, UFSSMid)
            Call AddArcBP(CFUpperMid, FUDartPoint, UFSSMid)

            Call AddLineBP(CFUpperMid, CfTop)
            Call AddLineBP(CfTop, ShoulderLeft)
            Call AddLineBP(ShoulderLeft, FSSTop)
            Call AddLineBP(UFSSMid, FSSTop)


            ' The lines from the bust point to CFUpperMid and to FSSMid show where the seam
            ' fractions are measured.
            Call AddLineBP(CFUpperMid, FUDartPoint)
            Call AddLineBP(FUDartPoint, FSSMid)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y + 1
            gsPieceName = "Upper Cup"
            Call DrawText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The lower cup's seams reuse the upper cup's LegLength for their fractions, applied
            ' toward CFLowerMid.
            nBCupAdj = LegLength * 1 / 2
            Call Locate(FUDartPoint, CFLowerMid, nBCupAdj, MidRtBustCurve)
            Call AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)

            nBCupAdj = LegLength * 3 / 8
            Call Locate(FUDartPoint, CFLowerMid, nBCupAdj, MidRtBustCurve)
            Call AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)

            nBCupAdj = LegLength * 1 / 4
            Call Locate(FUDartPoint, CFLowerMid, nBCupAdj, MidRtBustCurve)
            Call AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)

            nBCupAdj = LegLength * 1 / 8
            Call Locate(FUDartPoint, CFLowerMid, nBCupAdj, MidRtBustCurve)
            Call AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
            Call AddArcBP(LFSSMid, FUDartPoint, CFLowerMid)
            Call AddArcBP(LFSSMid, WaistLeft, CFLowerMid)


            Call AddLineBP(FUDartPoint, FSSMid)

            Call AddLineBP(CFLowerMid, FUDartPoint)

            ' The lower template layer is moved 3 down so it sits clear of the upper one.
            dpP0.X = 0
            dpP0.Y = -3
            Call SeparatePieces(102, dpP0)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 4
            gsPieceName = "Lower Cup"
            Call DrawText(dpP0, 102)

        Catch ex As Exception
            Dim st As String
            st = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Estimates the lower diagonal bust seam the way DrawBraLowerCupDiagonal first draws it. It
    ''' turns LtDiagBottom about the bust point by -SSDartAngle and places MidLtBustCurve at 3/4,
    ''' 5/8, 3/8, 1/4 or 0 of that distance from the bust point; a distance of 4 with shape 1 places
    ''' it 2.5 out. It writes LtDiagBottom, BustSeamAdj and MidLtBustCurve, so the caller must
    ''' restore LtDiagBottom.
    ''' </summary>
    Friend Function GetLowerBustlineSeamLength() As Double
        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        Call LinePt(FUDartPoint, LtDiagBottom, LegLength, -SSDartAngle, LtDiagBottom)

        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)


        Select Case udtStyle.BraCupShape
            Case 0
                BustSeamAdj = LegLength * 3 / 4
            Case 1
                BustSeamAdj = LegLength * 5 / 8
            Case 2
                BustSeamAdj = LegLength * 3 / 8
            Case 3
                BustSeamAdj = LegLength * 1 / 4
            Case 4
                BustSeamAdj = 0
        End Select

        Call Locate(FUDartPoint, LtDiagBottom, BustSeamAdj, MidLtBustCurve)
        ' Rounding to 0.1 matches the upper seam's rounding, so the two lengthening loops compare
        ' in 1/10 steps.
        Return Math.Round(LENGTHOFARC(LtDiagTop, MidLtBustCurve, LtDiagBottom), 1)
    End Function

End Module
