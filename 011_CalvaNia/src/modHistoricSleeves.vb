' Draws historic sleeve pattern pieces into the active CAD drawing: one routine per sleeve style,
' plus hem facings and an epaulette band. Most sleeve routines work the same way. They derive the
' cap height and the front and back bicep half-widths from the armhole lengths, then place
' underarm, elbow and wrist points in a frame where y rises from the wrist line to the cap top and
' back points lie at negative x. They draw lines and arcs on a numbered layer, publish cap, hem
' and bicep lengths in shared globals, and add grainline, label and seams. All working points are
' module fields shared by every routine, so DrawHistoricSleeveHemFacing depends on
' HistoricFittedSleeveWithShapedHem having set the bicep widths and underarm points first. The
' sleeve routines catch exceptions and pass their own method name to GeneralError, while the two
' facing routines and the epaulette let errors reach their caller.
Option Explicit On
Module modHistoricSleeves
    ''' <summary>
    ''' Working points and measures shared by every routine in the module; each routine overwrites
    ''' the ones it uses, and a value not reassigned keeps whatever the previous routine left in it.
    ''' </summary>
    Dim TopGrainPt As Point2d
    Dim BotGrainPt As Point2d
    Dim T0 As Point2d
    Dim T1 As Point2d
    Dim T2 As Point2d
    Dim T3 As Point2d
    Dim B0 As Point2d
    Dim B1 As Point2d
    Dim B2 As Point2d
    Dim B3 As Point2d
    Dim MidWrist As Point2d
    Dim FMidWrist As Point2d
    Dim MidElbow As Point2d
    Dim BMidWrist As Point2d
    Dim FCapInt As Point2d
    Dim BCapInt As Point2d
    Dim FCapUnderInt As Point2d
    Dim BCapUnderInt As Point2d
    Dim FElbowUnderInt As Point2d
    Dim BElbowUnderInt As Point2d
    Dim FWristUnderInt As Point2d
    Dim BWristUnderInt As Point2d
    Dim MidBBicep As Point2d
    Dim MidFBicep As Point2d
    Dim MidBElbow As Point2d
    Dim MidFElbow As Point2d
    Dim TopCap As Point2d

    ''' <summary>
    ''' Scratch points reused as arc mid points, grainline ends and label anchors; they are often
    ''' reset between uses and sometimes receive the output of the very call they feed, as when
    ''' LocatePtArc is handed dpP1 both as an arc point and as its result.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim dpEasePt As Point2d
    Dim Pivot1 As Point2d
    Dim Pivot2 As Point2d
    Dim Pivot3 As Point2d

    Dim DartPoint As Point2d
    Dim DartBottom As Point2d
    Dim FUarmPt As Point2d
    Dim BUArmPt As Point2d
    Dim FElbowPt As Point2d
    Dim BElbowPt As Point2d
    Dim FWristPt As Point2d
    Dim BWristPt As Point2d
    Dim MidHem As Point2d
    Dim Cap0 As Point2d
    ''' <summary>
    ''' Lengths of the separate cap segments; each routine adds its back pieces into gdBCapLength
    ''' and its front pieces into gdFCapLength.
    ''' </summary>
    Dim BCap1 As Double
    Dim BCap2 As Double
    Dim BCap3 As Double
    Dim FCap1 As Double
    Dim FCap2 As Double
    Dim FCap3 As Double
    ''' <summary>
    ''' Derived sleeve measures: Cap is the cap height, BBicep and FBicep are the back and front
    ''' half-widths at the underarm line, SlvLength is the y of the cap top and ShldElbow the y of
    ''' the elbow line.
    ''' </summary>
    Dim UArmLength As Double
    Dim CapDiff As Double
    Dim dAngle As Double
    Dim SlvLength As Double
    Dim Distance As Double
    Dim BCapline As Double
    Dim FCapline As Double
    Dim FBicep As Double
    Dim BBicep As Double
    Dim Bicep As Double
    Dim Cap As Double
    Dim BElbow As Double
    Dim FElbow As Double
    Dim Elbow As Double
    Dim Wrist As Double
    Dim ShldElbow As Double
    Dim CenterBicep As Double

    ''' <summary>
    ''' PtA to PtD are the two lines handed to FindInt, and Cap1 to Cap6 are construction points on
    ''' the cap curve.
    ''' </summary>
    Dim PtA As Point2d
    Dim PtB As Point2d
    Dim PtD As Point2d
    Dim PtC As Point2d
    Dim Cap1 As Point2d
    Dim Cap2 As Point2d
    Dim Cap3 As Point2d
    Dim Cap4 As Point2d
    Dim Cap5 As Point2d
    Dim Cap6 As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim Gathers As Double
    Dim GAmount As Double
    Dim CapHeight As Double

    Dim DartAngle As Double
    Dim LegLength As Double

    ''' <summary>
    ''' General scratch points for markings, hem curves and elbow arcs.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d

    ''' <summary>
    ''' Draws a one-piece fitted sleeve on layer 119 with straight sides, a hem that flares outward
    ''' and dips in an arc, cap notches, and the cap-ease figures, then draws its hem facing.
    ''' </summary>
    Friend Sub HistoricFittedSleeveWithShapedHem()
        Try

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' Cap height is the mean of the two caplines times the ratio from GetSleeveCapline,
            ' plus the user's extra cap height; with both caplines 10, a ratio of 0.5 and no
            ' extra, Cap is 5.
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' A cap of 4 or less sets the shared shirt-sleeve flag; anything higher clears it, so
            ' the flag always reflects the last sleeve drawn here.
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            ' Each half-width is the horizontal leg of a right triangle with the capline as
            ' hypotenuse and Cap as height: capline 10 and Cap 5 give sqrt(100 - 25) ≈ 8.66. If
            ' Cap exceeds a capline, Math.Sqrt returns NaN and every point built from it is NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' When the drafted bicep is wider than the measured one, the elbow width follows the
            ' measurement less 0.125; otherwise it follows the drafted bicep less 0.25.
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The cap top sits at y = SlvLength and the underarm line at y = UArmLength, so the
            ' wrist line falls at y = 0.
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            ' CenterBicep works out to (FBicep - BBicep) / 2, the x of the bicep line's midpoint;
            ' with BBicep 8 and FBicep 7 it is -0.5, so the wrist is centred under the bicep
            ' rather than under the cap top.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' Underarm points sit on the underarm line at -BBicep and +FBicep; elbow points sit
            ' half the elbow circumference either side of x = 0 at the elbow line.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ' The wrist points are centred on CenterBicep at y = 0, half the hem circumference to
            ' each side.
            Wrist = udtSetting.SleeveHemCir / 2
            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = 0
            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = 0
            Cap0.X = 0
            Cap0.Y = SlvLength

            ' Back cap, first part: Cap1 lies one third of the straight distance from the back
            ' underarm to the cap top, and the arc to it bends through a point 0.25 inside the
            ' underarm.
            LegLength = LINELENGTH(BUArmPt, Cap0)
            Locate(BUArmPt, Cap0, LegLength / 3, Cap1)  ' midbcap
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ' The second back arc runs from the cap top through a point 0.25 left of it to Cap1;
            ' the two arc lengths summed give gdBCapLength, which the ease step below compares
            ' with gdBArmLength.
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(Cap0, dpP1, Cap1)
            BCap2 = LENGTHOFARC(Cap0, dpP1, Cap1)
            gdBCapLength = BCap1 + BCap2
            ' Both markings are measured along the upper arc starting at Cap1, so subtracting
            ' BCap1 makes each distance count from the back underarm: with gdBArmBot 3 and BCap1
            ' 2.2, the notch lands 0.8 past Cap1.
            LocatePtArc(Cap1, dpP1, Cap0, LegLength / 2 - BCap1, P0)
            EaseCircleMarking(P0)
            LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            ' Front cap: Cap2 is the midpoint of the straight line from the cap top to the front
            ' underarm; the two arcs bend 0.25 inward at the top and at the underarm.
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            LocateMid(Cap0, FUarmPt, Cap2)
            AddArcBP(Cap0, dpP1, Cap2)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap2)
            dpP2.X = FUarmPt.X - 0.25
            dpP2.Y = FUarmPt.Y
            AddArcBP(Cap2, dpP2, FUarmPt)
            FCap2 = LENGTHOFARC(Cap2, dpP2, FUarmPt)
            gdFCapLength = FCap1 + FCap2
            EaseCircleMarking(Cap2)
            ' dpP1 is both the arc's mid point and the result, so it ends at the front notch,
            ' gdFArmBot less the lower arc length from Cap2. Front notches use rectangle markings
            ' and back notches use filled circles.
            LocatePtArc(Cap2, dpP1, Cap0, gdFArmBot - FCap2, dpP1)
            FilledRectangleMarking(dpP1)
            ' Sides run straight from underarm to wrist; each hem end then flares 0.25 outward and
            ' 1 below its wrist point.
            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)
            dpP0.X = BWristPt.X - 0.25
            dpP0.Y = BWristPt.Y - 1
            AddLineBP(dpP0, BWristPt)
            dpP2.X = FWristPt.X + 0.25
            dpP2.Y = FWristPt.Y - 1
            AddLineBP(dpP2, FWristPt)

            ' The hem joins the two flared ends, either through a point 2 below the wrist line at
            ' CenterBicep or, when SleeveCuff is 3, as a straight line; gdFinWrist records
            ' whichever hem was drawn.
            dpP1.X = CenterBicep
            dpP1.Y = BWristPt.Y - 2
            Select Case udtStyle.SleeveCuff
                Case 3
                    AddLineBP(dpP0, dpP2)
                    gdFinWrist = LINELENGTH(dpP0, dpP2)
                Case Else
                    AddArcBP(dpP0, dpP1, dpP2)
                    gdFinWrist = LENGTHOFARC(dpP0, dpP1, dpP2)
            End Select
            ' Each difference is cap seam minus armhole length. For iUnits 0 each is rounded to 2
            ' places; for 1 each is scaled by dUnits and only the total is rounded. CapDiff is
            ' half the front-minus-back difference. Front 10.4 vs 10.0 and back 10.6 vs 10.2 give
            ' 0.4 each, CapDiff 0 and gdCapDiff 0.8. Any other iUnits value leaves the previous
            ' globals.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = (Math.Round(gdFCapLength - gdFArmLength, 2))
                    gdBCapDiff = (Math.Round(gdBCapLength - gdBArmLength, 2))
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            ' The grainline runs down the centre x = 0, from 2 below the cap top to 1 above the
            ' wrist line.
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)
            ' The facing must run after the outline because it reads BBicep, Bicep, BUArmPt and
            ' FUarmPt as set above. It recomputes the wrist, capping it at half the bicep, so its
            ' hem can be narrower than this sleeve's.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            DrawHistoricSleeveHemFacing(SlvLength)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a one-piece gathered sleeve on layer 119 by spreading the cap about two pivots on the
    ''' wrist line, with straight vertical sides and horizontal marking lines whose count depends on
    ''' sleeve length.
    ''' </summary>
    Friend Sub HistoricShirredSleeve()
        dim tmppt as point2d
        dim tmpPt1 as point2d
        Try

            ' Sleeve length sorts into option 1 to 4 by the default short, elbow and three-quarter
            ' lengths; with thresholds 8, 12 and 18, a length of 14 gives 3. The option is written
            ' into udtStyle, so it persists after this routine.
            If udtSetting.SleeveLength <= udtDefault.SleeveShortLen Then udtStyle.SleeveLenOption = 1 _
               Else If udtSetting.SleeveLength > udtDefault.SleeveShortLen And udtSetting.SleeveLength <= udtDefault.SleeveElbowLen Then udtStyle.SleeveLenOption = 2 _
               Else If udtSetting.SleeveLength > udtDefault.SleeveElbowLen And udtSetting.SleeveLength <= udtDefault.SleeveThreeQtrLen Then udtStyle.SleeveLenOption = 3 _
               Else udtStyle.SleeveLenOption = 4

            gbShirtSleeve = False
            ' The caplines are the armhole lengths themselves and the ratio is 0.7 less
            ' gdCapIncrement, with no extra cap height: arms 9 and 10 with increment 0.1 give Cap
            ' = 9.5 × 0.6 = 5.7.
            FCapline = gdFArmLength
            BCapline = gdBArmLength
            CapHeight = (0.7 - gdCapIncrement)
            Cap = ((BCapline + FCapline) / 2) * CapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength


            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            Wrist = udtSetting.SleeveHemCir / 2

            ' Cap1 lies BBicep/8 along the line from seven eighths of the back half-width on the
            ' underarm line toward a point Bicep/8 left of the cap top.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)   '/////midbcap 1/8 from CF
            ' Cap2 is where line PtA–PtB meets line PtC–PtD, moved 0.25 by the negative distance;
            ' only its x is read afterwards, to place Pivot1.
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)      '/////MidBBicep
            Locate(Cap2, PtA, -0.25, Cap2)
            ' Cap4 lies FBicep/4 along the line from three quarters of the front half-width on the
            ' underarm line toward a point Bicep/8 right of the cap top.
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)      '/////midffrontcap
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            ' GAmount is a quarter of the extra cap length the gathers add: armhole tops 8 and 8
            ' with SleeveGathers 1.5 give 24 - 16 = 8, so GAmount is 2.
            Gathers = (gdBArmTop + gdFArmTop) * udtSetting.SleeveGathers
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4
            Cap0.X = 0
            ' The cap top is raised 2 above SlvLength to give the gathered cap extra height.
            Cap0.Y = SlvLength + 2

            '////////determine pivot1
            Pivot1.X = Cap2.X
            Pivot1.Y = 0
            '////////determine pivot2
            Pivot2.X = Cap4.X
            Pivot2.Y = 0
            ' DartAngle is derived from GAmount about Pivot1 and Cap2. Back points turn about
            ' Pivot1 by 1.5 × DartAngle and front points about Pivot2 by the negative, spreading
            ' the two halves apart; each rotation has to come before the arc that uses the point.
            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            LegLength = LINELENGTH(Pivot1, BUArmPt)
            LinePt(Pivot1, BUArmPt, LegLength, DartAngle * 1.5, BUArmPt)
            LegLength = LINELENGTH(Pivot1, Cap1)
            LinePt(Pivot1, Cap1, LegLength, DartAngle * 1.5, Cap1)

            ' After the spread, the back cap is two arcs: underarm to Cap1, bending 0.25 in and
            ' 0.1 up, then cap top to Cap1.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y + 0.1
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            dpP1.X = -0.25
            dpP1.Y = SlvLength + 2
            AddArcBP(Cap0, dpP1, Cap1)
            BCap2 = LENGTHOFARC(Cap0, dpP1, Cap1)

            ' The back notch sits gdBArmBot less the lower arc length past Cap1 along the upper
            ' arc, so it counts from the underarm.
            LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            gdBCapLength = BCap1 + BCap2
            ' The front cap points turn the opposite way about Pivot2 before the front arcs are
            ' drawn.
            LegLength = LINELENGTH(Pivot2, Cap4)
            LinePt(Pivot2, Cap4, LegLength, -(DartAngle * 1.5), Cap4)
            dpP1.X = 0.25
            dpP1.Y = SlvLength + 2
            AddArcBP(Cap0, dpP1, Cap4)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap4)
            LegLength = LINELENGTH(Pivot2, FUarmPt)
            LinePt(Pivot2, FUarmPt, LegLength, -(DartAngle * 1.5), FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y + 0.1
            AddArcBP(Cap4, dpP1, FUarmPt)
            ' The lower front arc is measured starting from the underarm end; that is the same
            ' arc, so the length matches the one drawn.
            FCap2 = LENGTHOFARC(FUarmPt, dpP1, Cap4)
            gdFCapLength = FCap1 + FCap2
            dpP1.X = 0.25
            dpP1.Y = SlvLength + 2
            LocatePtArc(Cap4, dpP1, Cap0, gdFArmBot - FCap2, dpP1)
            FilledRectangleMarking(dpP1)

            ' The wrist points turn with their pivots and are then set SleeveLength down from
            ' their underarm points. They are snapped to the underarm x and to the back wrist's y,
            ' so the sides are vertical, the hem is horizontal and gdFinWrist equals the bicep
            ' span.
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -(DartAngle * 1.5), FWristPt)
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)
            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            FWristPt.X = FUarmPt.X
            BWristPt.X = BUArmPt.X
            FWristPt.Y = BWristPt.Y
            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(FWristPt, BWristPt)
            gdFinWrist = LINELENGTH(FWristPt, BWristPt)
            ' Marking lines cross the sleeve at even fractions down the back side: one at the half
            ' for option 1, thirds for 2, quarters for 3 and fifths for 4. Each runs level to the
            ' front side.
            LegLength = LINELENGTH(BUArmPt, BWristPt)

            Select Case udtStyle.SleeveLenOption
                Case 1
                    Locate(BUArmPt, BWristPt, LegLength * 0.5, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                Case 2
                    Locate(BUArmPt, BWristPt, LegLength * 0.33, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                    Locate(BUArmPt, BWristPt, LegLength * 0.67, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                Case 3
                    Locate(BUArmPt, BWristPt, LegLength * 0.25, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                    Locate(BUArmPt, BWristPt, LegLength * 0.5, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                    Locate(BUArmPt, BWristPt, LegLength * 0.75, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                Case 4
                    Locate(BUArmPt, BWristPt, LegLength * 0.2, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                    Locate(BUArmPt, BWristPt, LegLength * 0.4, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                    Locate(BUArmPt, BWristPt, LegLength * 0.6, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
                    Locate(BUArmPt, BWristPt, LegLength * 0.8, P0)
                    P1.X = FUarmPt.X
                    P1.Y = P0.Y
                    DrawMarkings(P0, P1)
            End Select
            
            'diagonal part of the band
            if udtStyle.SleeveCuff = 1 then
                LocatePtArc(BWristPt, P0, FWristPt, (gdFinWrist / 4) - 0.5, tmppt)
                LocatePtArc(tmppt, P0, FWristPt, 1, tmpPt1)
                CircleMarking(tmppt)
                CircleMarking(tmpPt1)
            End If
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            ' The shared cap-ease setting is set to zero here and stays zero for whatever reads it
            ' next.
            udtSetting.SleeveCapEase = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a kirtle sleeve on layer 120 whose front extends past the front underarm by the same
    ''' width the back cap sits inside the back underarm, with a two-arc hem and an optional hem
    ''' facing.
    ''' </summary>
    Friend Sub HistoricKirtleSleeve()
        Dim MidCapI As Point2d
        Dim FKirtleWristPt As Point2d
        Dim AddtlLength As Double = 0.0
        Dim FMidCapI As Point2d = New Point2d

        ' AddtlLength starts at zero and FMidCapI as a new point; both are set from MidCapI below.
        Try

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength


            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            Wrist = udtSetting.SleeveHemCir / 2
            Cap0.X = 0
            Cap0.Y = SlvLength

            LegLength = LINELENGTH(BUArmPt, Cap0)
            ' MidCapI lies one third of the straight distance from the back underarm toward the
            ' cap top; BCap1 is measured on an arc bending 0.25 inside the underarm and counts
            ' toward gdBCapLength.
            Locate(BUArmPt, Cap0, LegLength / 3, MidCapI)  ' midbcap
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, MidCapI)

            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(Cap0, dpP1, MidCapI)
            BCap2 = LENGTHOFARC(Cap0, dpP1, MidCapI)
            gdBCapLength = BCap1 + BCap2
            ' AddtlLength is the horizontal gap between the back underarm and MidCapI. FMidCapI
            ' sits that far beyond the front underarm at MidCapI's height, so BUArmPt.X -8 and
            ' MidCapI.X -5.3 put it 2.7 outside FBicep.
            AddtlLength = Math.Abs(BUArmPt.X - MidCapI.X)
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            LocateMid(Cap0, FUarmPt, Cap1)
            AddArcBP(Cap0, dpP1, Cap1)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap1)
            dpP2.X = FUarmPt.X - 0.25
            dpP2.Y = FUarmPt.Y
            AddArcBP(Cap1, dpP2, FUarmPt)
            FCap2 = LENGTHOFARC(Cap1, dpP2, FUarmPt)
            gdFCapLength = FCap1 + FCap2
            FMidCapI.X = FUArmPt.X + AddtlLength
            FMidCapI.Y = MidCapI.Y
            dpP1.X = FUArmPt.X + 0.25
            dpP1.Y = FUArmPt.Y
            AddArcBP(FUArmPt, dpP1, FMidCapI)

            ' Wrist points are centred on CenterBicep, then moved along the underarm-to-wrist
            ' directions to SleeveLength from each underarm.
            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUArmPt, FWristPt, udtSetting.SleeveLength, FWristPt)

            ' gdFinWrist is set three times and keeps the last value: the two hem arcs added
            ' together, the front one rising 0.25 toward x = 2 and the back one dipping 0.25
            ' toward x = -2, meeting at x = 0.
            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
            ' The back side seam drops straight down from MidCapI to the wrist line, and the front
            ' seam runs from FMidCapI to the front wrist.
            FKirtleWristPt.X = MidCapI.X
            FKirtleWristPt.Y = BWristPt.Y
            AddLineBP(MidCapI, FKirtleWristPt)
            AddLineBP(FMidCapI, FWristPt)

            dpP1.X = 2
            dpP1.Y = FWristPt.Y + 0.25
            dpP2.X = 0
            dpP2.Y = FWristPt.Y
            AddArcBP(FWristPt, dpP1, dpP2)
            gdFinWrist = LENGTHOFARC(FWristPt, dpP1, dpP2)

            dpP0.X = FKirtleWristPt.X
            dpP0.Y = FWristPt.Y
            dpP1.X = -2
            dpP1.Y = FWristPt.Y - 0.25
            dpP2.X = 0
            dpP2.Y = FWristPt.Y

            AddArcBP(FKirtleWristPt, dpP1, dpP2)
            gdFinWrist = gdFinWrist + LENGTHOFARC(FKirtleWristPt, dpP1, dpP2)

            ' Same ease calculation as the fitted sleeve: a difference per side, rounded by units,
            ' with CapDiff as half their difference.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = (Math.Round(gdFCapLength - gdFArmLength, 2))
                    gdBCapDiff = (Math.Round(gdBCapLength - gdBArmLength, 2))
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 120)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            ' The facing is drawn only for SleeveCuff 0 or 20; it receives the back seam's wrist
            ' end, the front wrist and the front cap extension.
            If udtStyle.SleeveCuff = 0 Or udtStyle.SleeveCuff = 20 Then HistoricKirtleSleeveFacing(FKirtleWristPt, FWristPt, FMidCapI)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a hem facing on layer 124 matching the kirtle sleeve's two hem arcs. Its top edge is 3
    ''' up the front seam toward NewMidBCap, then level to above the back wrist point. The layer is
    ''' then shifted by (10, -12) so the facing sits clear of the sleeve.
    ''' </summary>
    Friend Sub HistoricKirtleSleeveFacing(ByVal MidBWrist As Point2d, ByVal FWristPt As Point2d, ByVal NewMidBCap As Point2d)
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        dpP1.X = 2
        dpP1.Y = FWristPt.Y + 0.25
        dpP2.X = 0
        dpP2.Y = FWristPt.Y
        AddArcBP(FWristPt, dpP1, dpP2)
        Locate(FWristPt, NewMidBCap, 3, P0)
        AddLineBP(FWristPt, P0)
        dpP0.X = MidBWrist.X
        dpP0.Y = FWristPt.Y
        dpP1.X = -2
        dpP1.Y = FWristPt.Y - 0.25
        dpP2.X = 0
        dpP2.Y = FWristPt.Y
        AddArcBP(MidBWrist, dpP1, dpP2)
        P1.X = MidBWrist.X
        P1.Y = P0.Y
        AddLineBP(MidBWrist, P1)
        AddLineBP(P0, P1)
        ' The grainline stands 4.5 left of the front wrist, from 0.5 below the top edge down to y
        ' = 0.25.
        dpP0.X = FWristPt.X - 4.5
        dpP0.Y = P1.Y - 0.5
        dpP1.X = dpP0.X
        dpP1.Y = 0.25
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P1.X + 1
        dpP0.Y = P1.Y - 0.5
        gsPieceName = "Sleeve Hem Facing"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, False)
        dpP0.X = 10
        dpP0.Y = -12
        SeparatePieces(124, dpP0)
    End Sub


    ''' <summary>
    ''' Draws a one-piece leg-of-mutton sleeve on layer 119: an upper arm pushed out sideways from
    ''' the elbow, each side bent at the elbow by an arc, and a single-arc cap with notches.
    ''' </summary>
    Friend Sub HistoricLegOMuttonSleeve()
        Try
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            gbShirtSleeve = False
            ' Each capline is its armhole length plus 0.15 plus the cap ease setting; the cap
            ' ratio is 0.7 less gdCapIncrement.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase

            CapHeight = (0.7 - gdCapIncrement)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            Wrist = udtSetting.SleeveHemCir / 2
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ' The wrist is centred on x = 0 at y = 0. The underarm points are level with the elbow
            ' points and pushed outward by UArmLength - ShldElbow, which equals SleeveElbowDepth;
            ' BElbow 5 with depth 6 puts BUArmPt at x = -11.
            BWristPt.X = -Wrist
            BWristPt.Y = 0
            FWristPt.X = Wrist
            FWristPt.Y = 0
            BUArmPt.X = BElbowPt.X - (UArmLength - ShldElbow)
            BUArmPt.Y = BElbowPt.Y
            FUarmPt.X = FElbowPt.X + (UArmLength - ShldElbow)
            FUarmPt.Y = FElbowPt.Y
            Cap1.X = 0
            Cap1.Y = SlvLength

            ' Back side: P0 is midway from elbow to underarm and P2 midway from elbow to wrist;
            ' the arc through P1, 0.25 right of P0, replaces the elbow corner.
            LocateMid(BElbowPt, BUArmPt, P0)
            LocateMid(BElbowPt, BWristPt, P2)
            ''bicep foldline is minus .25 from elbow toward Wrist
            Locate(BElbowPt, P2, -0.25, P1)
            ''bicep foldline is + .25 from midpoint
            P1.X = P0.X + 0.25
            P1.Y = P0.Y
            ' LegLength is the drawn side: wrist segment plus elbow arc plus upper segment. If it
            ' falls short of UArmLength, BUArmPt moves outward along P0→BUArmPt by the shortfall;
            ' 15.5 against 17 moves it 1.5. A longer side is left as it is.
            LegLength = LINELENGTH(BWristPt, P2)
            LegLength += LENGTHOFARC(P0, P1, P2)
            LegLength += LINELENGTH(BUArmPt, P0)

            If LegLength < UArmLength Then Locate(BUArmPt, P0, -(UArmLength - LegLength), BUArmPt)
            AddLineBP(FWristPt, BWristPt)
            gdFinWrist = LINELENGTH(FWristPt, BWristPt)
            AddLineBP(BWristPt, P2)
            AddLineBP(BUArmPt, P0)
            AddArcBP(P0, P1, P2)

            ' The back cap is one arc from the top through a point 0.25 left of it to the
            ' underarm; the back notch is gdBArmBot along that arc from the underarm.
            dpP0.X = -0.25
            dpP0.Y = SlvLength
            AddArcBP(Cap1, dpP0, BUArmPt)
            LocatePtArc(BUArmPt, dpP0, Cap1, gdBArmBot, P0)
            FilledCircleMarking(P0)

            ' The front side mirrors the back, with its fold arc bending 0.25 the other way and
            ' its own length check against UArmLength.
            dpP0.X = 0
            dpP0.Y = 0
            LocateMid(FElbowPt, FUarmPt, P0)
            LocateMid(FElbowPt, FWristPt, P2)
            ''bicep foldline is + .25 from elbow toward Wrist
            Locate(FElbowPt, P2, 0.25, P1)
            ''bicep foldline is - .25 from midpoint
            P1.X = P0.X - 0.25
            P1.Y = P0.Y
            LegLength = LINELENGTH(FWristPt, P2)
            LegLength += LENGTHOFARC(P0, P1, P2)
            LegLength += LINELENGTH(FUarmPt, P0)

            If LegLength < UArmLength Then Locate(FUarmPt, P0, -(UArmLength - LegLength), FUarmPt)
            AddLineBP(FWristPt, P2)
            AddLineBP(FUarmPt, P0)
            AddArcBP(P0, P1, P2)

            dpP0.X = 0.25
            dpP0.Y = SlvLength
            AddArcBP(Cap1, dpP0, FUarmPt)
            LocatePtArc(FUarmPt, dpP0, Cap1, gdFArmBot, P0)
            FilledRectangleMarking(P0)

            ' The grainline runs up the centre from y = 2 to 2 below the cap top.
            dpP0.X = 0
            dpP0.Y = 2
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            gdSleeveSloperYOffset = SlvLength

            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Drafts a puff sleeve split into a back piece on layer 119 and a front piece on layer 120,
    ''' joined along a curved seam from the back cap down to the hem. The back piece is then shifted
    ''' 7 to the left.
    ''' </summary>
    Friend Sub HistoricSplitPuffSleeve()
        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            ' The caplines are multiplied by the gathers ratio before the cap height is taken, so
            ' both half-widths grow: capline 10 at ratio 1.4 becomes 14.
            FCapline *= udtSetting.SleeveGathers
            BCapline *= udtSetting.SleeveGathers
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = FElbow
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' The cap construction points follow one pattern. Cap1 and Cap3 sit on the back cap
            ' line, Cap2 is the back intersection moved 0.25, and Cap4 and Cap5 sit on the front
            ' cap line.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)   '/////midbcap 1/8 from CF
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)      '/////MidBBicep
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)   '/////midbcap 1/8 from CF
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)      '/////midffrontcap
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)   '/////midfcap 1/8 from CF
            Wrist = udtSetting.SleeveHemCir / 2

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ''the line is minus 0.25 from the MidBBicep
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ''////the line is +0.25 from the front of the MidBBicep
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            ''/////extend the wristline
            ''the extension should be 1/5 of the wrist line
            LegLength = LINELENGTH(BWristPt, FWristPt)

            BWristPt.X = BElbowPt.X - 0.5
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            AddArcBP(BUArmPt, BElbowPt, BWristPt)

            P0.X = BWristPt.X + (LegLength / 5)
            P0.Y = BWristPt.Y
            AddLineBP(BWristPt, P0)    '////p0
            ' P1 is the start of the front hem. P2 is midway between the hem ends, raised to elbow
            ' height, and the split seam arcs through it from the shifted Cap2 to P0.
            P1.X = FWristPt.X - ((udtSetting.SleeveHemCir) - LegLength / 5)
            P1.Y = FWristPt.Y
            LocateMid(P0, P1, P2)
            P2.Y = BElbowPt.Y

            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddArcBP(dpP1, P2, P0)
            dpP2.X = Cap2.X + 0.5
            dpP2.Y = Cap2.Y - 1
            dpP1.X = dpP2.X
            dpP1.Y = Cap2.Y - 6
            DrawGrainline(dpP2, dpP1)
            ' The front piece goes on layer 120; its finished hem is recorded as the full hem
            ' circumference, not a measured length.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            AddArcBP(FUarmPt, FElbowPt, FWristPt)
            AddLineBP(FWristPt, P1)
            gdFinWrist = udtSetting.SleeveHemCir
            P2.X = P0.X - ((udtSetting.SleeveHemCir) - LegLength) / 2
            P2.Y = BElbowPt.Y
            ' P2 ends 3 left of P1 at elbow height, and the front edge of the split seam arcs
            ' through it back to the shifted Cap2.
            P2.X = P1.X - 3
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddArcBP(P1, P2, dpP1)

            '''''''''''''''back

            ''the line is +0.25 from the front of the MidBBicep
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(dpP0, Cap3)
            LegLength = LINELENGTH(dpP0, Cap3)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
            gdBCapLength = BCap1 + BCap2 + BCap3
            ' A notch 0.25 deep marks the cap top on the centre line.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)
            ' The front cap is an arc to Cap5, a line from Cap4 to Cap5 and an arc from Cap4 to
            ' the underarm bending 0.25 inside it; gdFCapLength sums all three.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            ''the arc should strike from the F of the midfcap, not the end of the line
            dpP1.X = (FBicep - 0.25)
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            EaseCircleMarking(Cap4)
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = Cap3.X - 2
            dpP0.Y = Cap2.Y - 5
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            dpP0.X = -7
            dpP0.Y = 0
            SeparatePieces(119, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a two-piece sleeve with a slit: a back piece on layer 119 and a front piece on layer
    ''' 120 sharing a centre line from mid-hem to the cap top. The hem circumference setting is
    ''' replaced by the two measured hem halves.
    ''' </summary>
    Friend Sub HistoricSlitSleeve2()
        ' dAngle holds a length here: the back half of the hem.
        Dim dAngle As Double = 0
        Dim FSleeveHemCir As Double = 0
        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' The wrist is capped at half the bicep: Bicep 12 with hem 14 gives Wrist 6, while hem
            ' 10 gives 5.
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)   '/////midbcap 1/8 from CF
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)      '/////MidBBicep
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)   '/////midbcap 1/8 from CF
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)      '/////midffrontcap
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)   '/////midfcap 1/8 from CF

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ''the line is minus 0.25 from the MidBBicep
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ''////the line is +0.25 from the front of the MidBBicep
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            ' The back notch lies gdBArmBot less the underarm arc length along the line from Cap1
            ' toward the shifted Cap2.
            Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            ''//////////Back of the back sleeve
            ''the line is +0.25 from the front of the MidBBicep
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(dpP0, Cap3)
            LegLength = LINELENGTH(dpP0, Cap3)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
            gdBCapLength = BCap1 + BCap2 + BCap3

            ' BWristPt.Y is UArmLength - SleeveLength, which is 0. With the wrist centred on x =
            ' 0, P0 falls at the origin, and the slit runs from P0 to the cap top. When SleeveCuff
            ' is above 0, a circle 3 up the slit marks where it stops.
            AddLineBP(BUArmPt, BWristPt)
            LocateMid(BWristPt, FWristPt, P0)
            AddLineBP(BWristPt, P0)
            dAngle = LINELENGTH(BWristPt, P0)
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = SlvLength
            AddLineBP(P0, dpP1)
            Locate(P0, dpP0, 3, P4)
            If udtStyle.SleeveCuff > 0 Then CircleMarking(P4)
            dpP0.X = -1
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' The front piece reuses P0, so both pieces share the hem midpoint and the slit line.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            ''the arc should strike from the F of the midfcap, not the end of the line
            dpP1.X = (FBicep - 0.25)
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            EaseCircleMarking(Cap4)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(P0, FWristPt)
            ' SleeveHemCir is replaced by the front half plus the back half of the hem; with Wrist
            ' 6 that is 12, and later routines see the new value.
            FSleeveHemCir = LINELENGTH(P0, FWristPt)
            udtSetting.SleeveHemCir = FSleeveHemCir + dAngle
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = SlvLength
            AddLineBP(P0, dpP1)
            Locate(P0, dpP0, 3, P4)
            If udtStyle.SleeveCuff > 0 Then CircleMarking(P4)
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = (Math.Round(gdFCapLength - gdFArmLength, 2))
                    gdBCapDiff = (Math.Round(gdBCapLength - gdBArmLength, 2))
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = 1
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = 2
            dpP0.Y = SlvLength - 5
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = Cap1.X + 1
            dpP0.Y = SlvLength - 5
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            ' The overarm length is cap top minus wrist y; with the wrist at y = 0 it equals
            ' SlvLength.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    
    ''' <summary>
    ''' Drafts a two-piece jacket sleeve whose front and back halves are each turned about the
    ''' centre elbow point. Each half gets a rounded elbow on both edges. The back piece on layer
    ''' 119 is shifted 3 left of the front piece on layer 120.
    ''' </summary>
    Friend Sub HistoricJacketSleeve()
        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)   '/////midbcap 1/8 from CF
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)      '/////MidBBicep
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)   '/////midbcap 1/8 from CF
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)      '/////midffrontcap
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)   '/////midfcap 1/8 from CF

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BWristPt.Y
            ' TopCap and MidElbow lie on the centre line. FMidWrist starts at (4, wrist y) only to
            ' give a direction.
            TopCap.X = 0
            TopCap.Y = SlvLength
            MidElbow.X = 0
            MidElbow.Y = ShldElbow
            FMidWrist.X = 4
            FMidWrist.Y = BWristPt.Y
            ''////rotate the full front about the midelbow
            Locate(MidElbow, FMidWrist, ShldElbow, FMidWrist)
            Locate(FMidWrist, MidElbow, udtSetting.SleeveHemCir / 2, P0)
            LinePt(FMidWrist, P0, udtSetting.SleeveHemCir / 2, -gdRAngle, FWristPt)
            ' LegLength is the front side, underarm to elbow to wrist. The wrist points then move
            ' outward by SleeveLength - LegLength, or inward when that is negative: 17 against
            ' 16.2 adds 0.8.
            LegLength = LINELENGTH(FUarmPt, FElbowPt)
            LegLength = LegLength + LINELENGTH(FElbowPt, FWristPt)
            Locate(FMidWrist, MidElbow, -(udtSetting.SleeveLength - LegLength), FMidWrist)
            Locate(FWristPt, FElbowPt, -(udtSetting.SleeveLength - LegLength), FWristPt)

            ' The back half mirrors the front with +gdRAngle and reuses the front's LegLength for
            ' its length correction.
            BMidWrist.X = -4
            BMidWrist.Y = BWristPt.Y
            ''////rotate the full back about the midelbow
            Locate(MidElbow, BMidWrist, ShldElbow, BMidWrist)
            Locate(BMidWrist, MidElbow, udtSetting.SleeveHemCir / 2, P0)
            LinePt(BMidWrist, P0, udtSetting.SleeveHemCir / 2, gdRAngle, BWristPt)
            Locate(BMidWrist, MidElbow, -(udtSetting.SleeveLength - LegLength), BMidWrist)
            Locate(BWristPt, BElbowPt, -(udtSetting.SleeveLength - LegLength), BWristPt)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' The back cap is a single arc from the top, bending 0.25 left, to the underarm;
            ' gdBCapLength is that arc alone, with ease marked 1.5 along it.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, BUArmPt)
            LocatePtArc(BUArmPt, dpP1, dpP0, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            gdBCapLength = LENGTHOFARC(dpP0, dpP1, BUArmPt)


            ' Elbow rounding: points 1 and 0.75 up toward the underarm and 1 down toward the wrist
            ' carry an arc that replaces the corner. The same is done on the centre edge.
            Locate(BElbowPt, BUArmPt, 1, P0)
            Locate(BElbowPt, BUArmPt, 0.75, P2)
            AddLineBP(BUArmPt, P0)
            Locate(BElbowPt, BWristPt, 1, P1)
            AddLineBP(P1, BWristPt)
            AddArcBP(P0, P2, P1)

            Locate(MidElbow, TopCap, 1, P0)
            Locate(MidElbow, TopCap, 0.75, P2)
            AddLineBP(TopCap, P0)
            Locate(MidElbow, BMidWrist, 1, P1)
            AddLineBP(P1, BMidWrist)
            AddArcBP(P0, P2, P1)

            AddLineBP(BMidWrist, BWristPt)
            dpP0.X = -1
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = -1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' The front piece builds its three-part cap like the slit sleeve, then rounds both of
            ' its elbows the same way.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            ''the arc should strike from the F of the midfcap, not the end of the line
            dpP1.X = (FBicep - 0.25)
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            EaseCircleMarking(Cap4)

            Locate(FElbowPt, FUarmPt, 1, P0)
            Locate(FElbowPt, FUarmPt, 0.75, P2)
            AddLineBP(FUarmPt, P0)
            Locate(FElbowPt, FWristPt, 1, P1)
            AddLineBP(P1, FWristPt)
            AddArcBP(P0, P2, P1)

            Locate(MidElbow, TopCap, 1, P0)
            Locate(MidElbow, TopCap, 0.75, P2)
            AddLineBP(TopCap, P0)
            Locate(MidElbow, FMidWrist, 1, P1)
            AddLineBP(P1, FMidWrist)
            AddArcBP(P0, P2, P1)
            AddLineBP(FMidWrist, FWristPt)

            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = (Math.Round(gdFCapLength - gdFArmLength, 2))
                    gdBCapDiff = (Math.Round(gdBCapLength - gdBArmLength, 2))
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = 1
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = 1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(119, dpP0)
            gdSleeveOverarmLength = SlvLength - BWristPt.Y
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a one-piece gathered mantua sleeve on layer 119. It widens the back cap and the front
    ''' underarm by the gathers, then closes the hem with two arcs.
    ''' </summary>
    Friend Sub HistoricGatheredMantuaSleeve()
        Dim B0 As Point2d
        Dim A1 As Point2d
        Dim WrstVal As Double = 0
        Dim B1 As Point2d
        Dim AmpVal As Double = 0
        Try
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)   '/////midbcap 1/8 from CF
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)      '/////MidBBicep
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)   '/////midbcap 1/8 from CF
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            Wrist = Bicep / 2
            WrstVal = Bicep
            ' B0 is midway between Cap1 and Cap3, and WrstVal is its horizontal distance from the
            ' back underarm.
            LocateMid(Cap1, Cap3, B0)
            WrstVal = B0.X - BUArmPt.X
            ' AmpVal is the gathers ratio times a quarter of the bicep; ratio 1.5 with bicep 12
            ' gives 4.5. B0 moves that far left and the front underarm that far right.
            AmpVal = udtSetting.SleeveGathers * Bicep / 4
            B0.X = B0.X - AmpVal
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            ' The back cap is one arc from the top to the shifted B0, and gdBCapLength is its
            ' length alone.
            AddArcBP(dpP0, dpP1, B0)
            BCap3 = LENGTHOFARC(dpP0, dpP1, B0)
            gdBCapLength = BCap3
            EaseCircleMarking(B0)

            ' The front cap is two arcs meeting at Cap5, midway between the cap top and the
            ' widened front underarm; a rectangle marks the underarm.
            P0.X = 0
            P0.Y = SlvLength
            P1.X = 0.25
            P1.Y = SlvLength
            FUarmPt.X = FUarmPt.X + AmpVal
            LocateMid(P0, FUarmPt, Cap5)
            AddArcBP(P0, P1, Cap5)
            dpP2.X = FUarmPt.X - 0.25
            dpP2.Y = FUarmPt.Y
            AddArcBP(Cap5, dpP2, FUarmPt)
            EaseCircleMarking(Cap5)
            RectangleMarking(FUarmPt)

            ' The back edge drops straight down from B0 to A1 at the back wrist height.
            A1.X = B0.X
            A1.Y = BWristPt.Y
            AddLineBP(B0, A1)
            dpP1.X = BWristPt.X + WrstVal
            dpP1.Y = BWristPt.Y
            dAngle = CalcAngle(FUarmPt, FWristPt, dpP1)
            ' B1 sits WrstVal beyond the front underarm at B0's height. The front edge arcs out to
            ' B1, then drops vertically to the wrist at y = UArmLength - SleeveLength.
            B1.X = FUarmPt.X + WrstVal
            B1.Y = B0.Y
            dpP1.X = FUarmPt.X + 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(FUarmPt, dpP1, B1)
            FWristPt.X = B1.X
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            AddLineBP(B1, FWristPt)
            ' P1 lies below Cap5 on the wrist line. The hem arc bulges through P2, half the span
            ' right and an eighth up: a span of 8 puts P2 4 right and 1 up. P2 then moves 0.25
            ' along that arc before the second hem arc from A1.
            P1.X = Cap5.X
            P1.Y = FWristPt.Y
            LegLength = LINELENGTH(FWristPt, P1)
            P2.X = P1.X + LegLength / 2
            P2.Y = P1.Y + LegLength / 8
            AddArcBP(FWristPt, P2, P1)
            LocatePtArc(P1, P2, FWristPt, -0.25, P2)
            AddArcBP(A1, P2, P1)
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    
    ''' <summary>
    ''' Draws a straight-line sleeve in two pieces: a front on layer 119 and a back on layer 120.
    ''' Each runs from the centre line at y = 0 to above the underarm, with an S-shaped lower edge.
    ''' </summary>
    Friend Sub HistoricSurcoteSleeve()
        Try
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            Cap1.X = 0
            Cap1.Y = SlvLength
            UArmLength = udtSetting.SleeveLength
            Wrist = udtSetting.SleeveHemCir / 2

            ' Each underarm point is placed the armhole length from Cap1 toward a point half the
            ' measured bicep out on the underarm line.
            BUArmPt.X = -(udtMeas.Bicep / 2)
            BUArmPt.Y = UArmLength
            Locate(Cap1, BUArmPt, gdBArmLength, BUArmPt)
            FUarmPt.X = (udtMeas.Bicep / 2)
            FUarmPt.Y = UArmLength
            Locate(Cap1, FUarmPt, gdFArmLength, FUarmPt)
            ' Elbow points share the underarm x and sit at height SleeveElbowDepth.
            BElbowPt.X = BUArmPt.X
            BElbowPt.Y = udtSetting.SleeveElbowDepth
            FElbowPt.X = FUarmPt.X
            FElbowPt.Y = udtSetting.SleeveElbowDepth
            BWristPt.X = -Wrist
            BWristPt.Y = 0
            FWristPt.X = Wrist
            FWristPt.Y = 0
            P0.X = 0
            P0.Y = 0
            ' For drawing, Cap1 is reset to 4 above the underarm line on the centre, and the
            ' centre line runs up to it from the origin.
            Cap1.X = 0
            Cap1.Y = UArmLength + 4
            AddLineBP(P0, Cap1)
            AddLineBP(Cap1, FUarmPt)
            AddLineBP(FUarmPt, FElbowPt)
            ' The lower edge is two arcs meeting at the elbow-to-wrist midpoint: the wrist arc
            ' bends 0.25 up and the elbow arc 0.25 down, giving an S curve.
            LocateMid(FElbowPt, FWristPt, P1)
            dpP0.X = FWristPt.X
            dpP0.Y = FWristPt.Y + 0.25
            AddArcBP(FWristPt, dpP0, P1)
            dpP0.X = FElbowPt.X
            dpP0.Y = FElbowPt.Y - 0.25
            AddArcBP(FElbowPt, dpP0, P1)
            AddLineBP(P0, FWristPt)
            dpP0.X = 1
            dpP0.Y = 5
            gsPieceName = "Front Sleeve"
            DrawText(dpP0, 119)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            P0.X = 0
            P0.Y = 0
            Cap1.X = 0
            Cap1.Y = UArmLength + 4
            AddLineBP(P0, Cap1)
            AddLineBP(Cap1, BUArmPt)
            AddLineBP(BUArmPt, BElbowPt)
            LocateMid(BElbowPt, BWristPt, P1)
            dpP0.X = BWristPt.X
            dpP0.Y = BWristPt.Y + 0.25
            AddArcBP(BWristPt, dpP0, P1)
            dpP0.X = BElbowPt.X
            dpP0.Y = BElbowPt.Y - 0.25
            AddArcBP(BElbowPt, dpP0, P1)
            AddLineBP(P0, BWristPt)
            dpP0.X = -3
            dpP0.Y = 5
            gsPieceName = "Back Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws an epaulette band on layer 121 as two vertical ends joined by curved top and bottom
    ''' edges, with a level marking line and nine cross markings.
    ''' </summary>
    Friend Sub HistoricSleeveEpaulette()
        Dim StepVal As Double = 0
        gActiveCAD.SetLayer(-1, 121)
        gActiveCAD.SetColor(-1, colLSleeve)
        P0.X = 0
        P0.Y = 0
        P1.X = 0
        P1.Y = 3
        ' The width is each armhole length less 2, added together: 8 and 9 give 13. The ends are 3
        ' high, the top arc peaks at y = 4 and the bottom dips to y = -1.
        P2.X = gdFArmLength - 2 + (gdBArmLength - 2)
        P2.Y = 0
        P3.X = P2.X
        P3.Y = 3

        P4.X = P2.X / 2
        P4.Y = 4
        P5.X = P4.X
        P5.Y = -1

        AddLineBP(P0, P1)
        AddArcBP(P1, P4, P3)
        AddLineBP(P2, P3)
        AddArcBP(P0, P5, P2)
        ' A level marking runs across the band at half its end height.
        dpP0.X = 0
        dpP0.Y = 1.5
        dpP1.X = P2.X
        dpP1.Y = 1.5
        DrawMarkings(dpP0, dpP1)

        ' StepVal is a tenth of the top arc's length. The nine cross markings join points k ×
        ' StepVal along the top and bottom arcs for k = 1 to 9. The bottom uses the same
        ' distances, not tenths of its own length: a top arc of 15 gives steps of 1.5.
        LegLength = LENGTHOFARC(P1, P4, P3)
        StepVal = LegLength / 10
        LocatePtArc(P1, P4, P3, StepVal, dpP0)
        LocatePtArc(P0, P5, P2, StepVal, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 2, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 2, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 3, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 3, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 4, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 4, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 5, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 5, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 6, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 6, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 7, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 7, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 8, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 8, dpP1)
        DrawMarkings(dpP0, dpP1)
        LocatePtArc(P1, P4, P3, StepVal * 9, dpP0)
        LocatePtArc(P0, P5, P2, StepVal * 9, dpP1)
        DrawMarkings(dpP0, dpP1)
    End Sub

    ''' <summary>
    ''' Draws the fitted sleeve's hem facing on layer 124. It reads BBicep, Bicep, BUArmPt and
    ''' FUarmPt left by HistoricFittedSleeveWithShapedHem and overwrites the shared wrist points. In
    ''' style 6 it also overwrites the underarm points.
    ''' </summary>
    Friend Sub DrawHistoricSleeveHemFacing(ByVal SlvLength As Double)
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CenterBicep = -(BBicep - Bicep / 2)

        ' The wrist is capped at half the bicep, so a hem wider than the bicep gives a narrower
        ' facing than the sleeve.
        If Bicep > udtSetting.SleeveHemCir Then
            Wrist = udtSetting.SleeveHemCir / 2
        Else
            Wrist = Bicep / 2
        End If
        BWristPt.X = CenterBicep - Wrist
        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        FWristPt.X = CenterBicep + Wrist
        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        ' The wrist points move along each underarm-to-wrist line to SleeveLength from the
        ' underarm, and the front is then levelled with the back.
        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)

        FWristPt.Y = BWristPt.Y
        ' Style 6 cuts the sides to 3 above the wrist and repeats the sleeve's flared, arced hem,
        ' with a straight top edge. Style 2 is a full-length four-sided outline. Other styles draw
        ' no outline but still get seams and a label.
        Select Case udtStyle.SleeveStyle
            Case 6
                'straight sides
                Locate(BWristPt, BUarmpt, 3, BUarmpt)
                AddLineBP(BUArmPt, BWristPt)
                Locate(FWristPt, FUarmpt, 3, FUarmpt)
                AddLineBP(FUarmPt, FWristPt)

                'hem line
                dpP0.X = BWristPt.X - (0.25)
                dpP0.Y = BWristPt.Y - 1
                AddLineBP(dpP0, BWristPt)
                dpP2.X = FWristPt.X + (0.25)
                dpP2.Y = FWristPt.Y - 1
                AddLineBP(dpP2, FWristPt)

                dpP1.X = CenterBicep
                dpP1.Y = BWristPt.Y - 2
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(BUArmPt, FUarmPt)
            Case 2
                AddLineBP(BUArmPt, BWristPt)
                AddLineBP(FUarmPt, FWristPt)
                AddLineBP(BWristPt, FWristPt)
                AddLineBP(BUArmPt, FUarmPt)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, True)
        dpP0.X = BWristPt.X + 2
        dpP0.Y = 2
        gsPieceName = "Sleeve Hem Facing"
        DrawText(dpP0, 124)
        dpP0.X = udtSetting.SleeveHemCir * 2
        dpP0.Y = 0
    End Sub

End Module
