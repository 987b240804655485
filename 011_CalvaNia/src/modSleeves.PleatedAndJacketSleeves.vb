' Drafts sleeve pattern pieces into CAD layers: a one-piece pleated sleeve on layer 119, and a
' two-piece jacket sleeve made of an upper piece on layer 120 and an under piece on layer 119. The
' methods place points around a center line at X = 0, with the wrist near Y = 0, the underarm line
' at Y = SleeveLength and the cap top at SlvLength. They share module-level fields for cap lines,
' bicep halves, key points and cap-length totals. JacketUpperSleeve derives the under-seam points
' and the back seam mark distances, and then calls JacketUnderSleeve, which depends on them. Each
' sleeve ends by publishing gdFCapLength and gdBCapLength and calling CalcSleeveCapDiff.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modSleeves

    ''' <summary>
    ''' Builds the back and front halves like an ordinary sleeve, then moves every front point right
    ''' by the pleat width, which opens a pleat strip between X = 0 and X = SleevePleatWidth. Any
    ''' exception goes to GeneralError under this method's name.
    ''' </summary>
    Friend Sub PleatedSleeve()
        '   Draws a pleated sleeve

        Dim BackUArmPt As Point2d
        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is CapHeight times the mean of the two cap lines, plus the extra height
            ' from the setting. A result of 4 or less sets gbShirtSleeve.
            Cap = CapHeight * ((BCapline + FCapline) / 2) + udtSetting.SleeveCapHeight
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            ' Each bicep half is the horizontal leg of a right triangle whose hypotenuse is the
            ' cap line and whose height is Cap. For example, BCapline 10 and Cap 6 give BBicep =
            ' Sqrt(100 - 36) = 8. A cap line shorter than Cap makes Math.Sqrt return NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Elbow stays below both widths: it is 0.125 under the measured bicep when the draft
            ' is wider, otherwise 0.25 under the drafted bicep.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            'calculate sleeve upper section
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = (udtSetting.SleeveHemCir / 4)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' The back guide line runs from seven eighths of BBicep left of center at underarm
            ' level to Bicep/8 left of center at the cap top. Cap1 sits BBicep/8 from its underarm
            ' end, and Cap3 sits Bicep/8 from its top end.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            ' Cap2 is where the line from half the back bicep toward the elbow crosses the back
            ' guide line, shifted 0.25 relative to PtA.
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)
            ' The front guide line mirrors the back one, running from three quarters of FBicep at
            ' underarm level to Bicep/8 at the top. Cap4 lies FBicep/4 from its underarm end, and
            ' Cap5 lies Bicep/8 from its top end.
            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            ' After the shift the back half ends at X = 0 and the front half starts at X =
            ' XOffset, so BackUArmPt at (XOffset, SlvLength) is the front half's top corner.
            XOffset = udtSetting.SleevePleatWidth
            FUarmPt.X = FBicep + XOffset
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow + XOffset
            FElbowPt.Y = ShldElbow
            Cap4.X = Cap4.X + XOffset
            Cap5.X = Cap5.X + XOffset
            BackUArmPt.X = XOffset
            BackUArmPt.Y = SlvLength
            ' A low armhole is one arc from back to front underarm. Half of its length is counted
            ' as front and half as back.
            Select Case udtStyle.ArmholeType
                Case 3 '   Low
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    ' The arc passes through the center top but ends at the shifted FUarmPt, so it
                    ' spans the pleat gap.
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    gdBCapLength = gdFCapLength
                Case Else
                    ' The back cap has three parts: an arc from the back underarm to Cap1 bent
                    ' through a point 0.25 inside the underarm, the line Cap1 to Cap3, and an arc
                    ' from the center top to Cap3. Their lengths are summed into gdBCapLength.
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    'arc length
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    'line length
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    ' The filled circle lands where the cap length, measured from the underarm,
                    ' reaches gdBArmBot. For example, gdBArmBot 3 and BCap1 1.2 put it 1.8 along
                    ' Cap1 to Cap3.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    'total length
                    gdBCapLength = BCap1 + BCap2 + BCap3
                    '   front
                    dpP1.X = XOffset + 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(BackUArmPt, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(BackUArmPt, dpP1, Cap5)
                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    EaseCircleMarking(Cap4)
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
            End Select
            '   add markings
            P0.X = XOffset
            P0.Y = SlvLength
            dpP1.X = XOffset
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            DrawMarkings(P0, dpP1)
            P1.X = 0
            P1.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            DrawMarkings(P1, dpP1)
            ' A low armhole's single arc already crosses the gap, so the straight top edge of the
            ' pleat is drawn only for other armhole types.
            If udtStyle.ArmholeType <> 3 Then
                AddLineBP(P0, P1)
            End If
            dpP0.X = udtSetting.SleevePleatWidth / 2
            dpP0.Y = SlvLength
            dpP1.X = udtSetting.SleevePleatWidth / 2
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            DrawMarkings(dpP0, dpP1)
            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, 119)

            ' Seam allowance is added to layer 119 only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the upper piece of a two-piece jacket sleeve on layer 120, derives the under-seam
    ''' points both pieces share, and passes them to JacketUnderSleeve. Because that call switches
    ''' to layer 119, layer 120 and its color are set again before the center notch is drawn. Errors
    ''' raised in either method reach GeneralError under this method's name.
    ''' </summary>
    Friend Sub JacketUpperSleeve()
        '   japan upper sleeve
        Try
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            ' Cap lines are the armhole lengths plus 0.15 and the cap ease. CapHeight is fixed at
            ' 0.5, so Cap is half the mean cap line plus SleeveCapHeight. For example, cap lines
            ' of 10 and a height setting of 1 give Cap 6.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.5
            Cap = CapHeight * ((BCapline + FCapline) / 2) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            'calculate sleeve upper section
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = (udtSetting.SleeveHemCir - 1) / 4
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ' Both underarm points share Y = UArmLength, so gdBicepWidth equals BBicep + FBicep.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            ' Elbow is not assigned in this method, so PtB uses whatever value the shared field
            ' last held.
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            'arc length
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            ' BCapUnderInt is where the back under seam meets the cap: the point on Cap1 to Cap3
            ' whose distance from the back underarm (arc BCap1 plus this run) equals gdBArmBot.
            ' The upper piece's back cap starts here instead of at the underarm.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, BCapUnderInt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            UpperBCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            'line length
            UpperBCap2 = LINELENGTH(Cap1, BCapUnderInt)
            BElbowUnderInt.X = BCapUnderInt.X + 1
            BElbowUnderInt.Y = ShldElbow
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            ' FCapUnderInt, placed FBicep/4 from the front guide's underarm end, is where the
            ' front under seam leaves the cap. FCap3 is the stretch from there to the front
            ' underarm, which is counted in the front cap total even though it lies in the under
            ' piece.
            Locate(dpP0, dpP1, Distance, FCapUnderInt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            FCap3 = LENGTHOFARC(FCapUnderInt, dpP1, FUarmPt)
            FElbowUnderInt.X = FCapUnderInt.X - 0.125
            FElbowUnderInt.Y = ShldElbow
            '_____________________ Wrist___________________________
            BWristUnderInt.X = -1.5
            BWristUnderInt.Y = -0.375
            FWristUnderInt.X = udtSetting.SleeveHemCir * 0.6 - 1.5
            FWristUnderInt.Y = 0
            LegLength = LINELENGTH(BWristUnderInt, FWristUnderInt)
            Locate(BWristUnderInt, BElbowUnderInt, LegLength, FWristUnderInt)
            LinePt(BWristUnderInt, FWristUnderInt, LegLength, -gdRAngle, FWristUnderInt)
            '_________________ draw upper sleeve elements for upper sleeve
            AddLineBP(Cap3, BCapUnderInt)
            FilledCircleMarking(BCapUnderInt)
            BCap1 = LINELENGTH(Cap3, BCapUnderInt)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap2 = LENGTHOFARC(dpP0, dpP1, Cap3)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            ' The upper front cap is the arc from the center top to Cap4 (FCap1) and the line Cap4
            ' to FCapUnderInt (FCap2). The rectangle is again placed so its distance from the
            ' front underarm, counting FCap3, equals gdFArmBot.
            AddArcBP(dpP0, dpP1, Cap4)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap4)
            AddLineBP(Cap4, FCapUnderInt)
            Locate(FCapUnderInt, Cap4, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            FCap2 = LINELENGTH(FCapUnderInt, Cap4)
            ' The earlier FElbowUnderInt is replaced by the midpoint of the front seam's ends,
            ' moved 0.5 toward the center line so the seam curves inward.
            LocateMid(FCapUnderInt, FWristUnderInt, FElbowUnderInt)
            FElbowUnderInt.X = FElbowUnderInt.X - 0.5
            AddArcBP(FCapUnderInt, FElbowUnderInt, FWristUnderInt)
            MidWrist.X = FWristUnderInt.X - 0.25
            MidWrist.Y = FWristUnderInt.Y
            '_____________________ Wrist___________________________
            DrawHemlineCurve(BWristUnderInt, MidWrist, FWristUnderInt)
            RectangleMarking(FElbowUnderInt)
            ' Easing marks sit LegLength/2 - 3 along the back seam from each end; a 16-long seam
            ' puts them 5 from each end. The straight distances to them are kept in BUarmLength1
            ' and BUarmLength2, and JacketUnderSleeve places its own marks with these values.
            LegLength = LENGTHOFARC(BCapUnderInt, BElbowUnderInt, BWristUnderInt)
            LocatePtArc(BCapUnderInt, BElbowUnderInt, BWristUnderInt, LegLength / 2 - 3, P0)
            CircleMarking(P0)
            BUarmLength1 = LINELENGTH(BCapUnderInt, P0)
            LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, LegLength / 2 - 3, P0)
            CircleMarking(P0)
            BUarmLength2 = LINELENGTH(P0, BWristUnderInt)
            ' P0 is 4 along the back seam from the wrist. P1 and P2 are set 2 off the seam with
            ' LinePt at gdRAngle, and the lines P0, P1, P2 plus the markings from P0 to the wrist
            ' outline an extension beside the seam's lower end.
            LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, 4, P0)
            Locate(P0, BWristUnderInt, 2, P1)
            LinePt(P0, P1, 2, -gdRAngle, P1)
            Locate(BWristUnderInt, P0, 2, P2)
            LinePt(BWristUnderInt, P2, 2, gdRAngle, P2)

            DrawHemlineSeam(P0, P1)
            DrawHemlineSeam(P1, P2)
            DrawMarkings(P0, BWristUnderInt)

            ' Without seam allowance, only a hem line closes the extension. Otherwise hem turn-up
            ' lines are drawn SleeveHemWidth past the wrist, both along the extension and outside
            ' the front seam, which is offset by SeamAll.
            If udtSetting.SeamAll = 0 Then
                DrawHemline(P2, BWristUnderInt)
            End If

            If udtSetting.SeamAll > 0 Then
                Locate(P2, P1, -udtSetting.SleeveHemWidth, Ph3)
                Locate(FWristUnderInt, FElbowUnderInt, udtSetting.SeamAll, Ph4) '  outside front wrist seam
                Locate(FElbowUnderInt, FWristUnderInt, udtSetting.SeamAll, Ph1) '  outside front elbow seam
                LinePt(FWristUnderInt, Ph4, udtSetting.SeamAll, -gdRAngle, Ph4)
                LinePt(FElbowUnderInt, Ph1, udtSetting.SeamAll, gdRAngle, Ph1)
                Locate(Ph4, Ph1, -udtSetting.SleeveHemWidth, Ph0)
                Locate(FWristUnderInt, FElbowUnderInt, -udtSetting.SleeveHemWidth, Ph1)   '  out turn
                Locate(BWristUnderInt, BElbowUnderInt, -udtSetting.SleeveHemWidth, Ph2)
                DrawHemlineSeam(P2, Ph3)
                DrawHemlineSeam(Ph3, Ph2)
                DrawHemlineSeam(Ph1, Ph0)
                DrawHemlineSeam(Ph0, Ph4)
                dpP0.X = Ph1.X - 0.25
                dpP0.Y = Ph1.Y
                DrawHemlineSeamCurve(Ph2, dpP0, Ph1)
            End If
            ' The drawn back seam stops at P0; below it, the extension lines take over.
            AddArcBP(BCapUnderInt, BElbowUnderInt, P0)
            '_______Center Line__________________
            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = gdShWrist - 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 120)
            ' Including FCap3 makes gdFCapLength cover the whole front cap. gdBCapLength is left
            ' for JacketUnderSleeve to set.
            gdFCapLength = FCap1 + FCap2 + FCap3
            gdSleeveSloperYOffset = SlvLength
            ' Seams for layer 120 are added before JacketUnderSleeve makes layer 119 active.
            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If
            ' The points are passed ByVal, the default. JacketUnderSleeve also reads the shared
            ' BUarmLength1, BUarmLength2, FCap1, FCap2, BCap1, BCap2 and SlvLength set above.
            JacketUnderSleeve(Cap1, FUarmPt, BUArmPt, FCapUnderInt, BCapUnderInt, FElbowUnderInt, BElbowUnderInt, FWristUnderInt, BWristUnderInt, MidWrist)

            '   center line notch
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the under piece on layer 119 from the upper piece's points, mirrors the layer
    ''' vertically, labels it and separates it by (15, 0). Its front seam is made as long as the
    ''' upper piece's front under seam. It has no error handler of its own.
    ''' </summary>
    Friend Sub JacketUnderSleeve(Cap1 As Point2d, FUArmPt As Point2d, BUArmPt As Point2d, FCapUnderInt As Point2d, BCapUnderInt As Point2d, FElbowUnderInt As Point2d, BElbowUnderInt As Point2d, FWristUnderInt As Point2d, BWristUnderInt As Point2d, MidBWrist As Point2d)
        'draw Japan underarm sleeve
        Dim FCapShift As Double '  distance to shift pt
        Dim BCapShift As Double '  distance to shift pt
        Dim CapX As Double
        Dim FCapArcUnder As Double
        ' This is measured before the elbow point moves below, so it is the upper piece's front
        ' seam length, which the new front seam must match.
        FCapArcUnder = LENGTHOFARC(FCapUnderInt, FElbowUnderInt, FWristUnderInt)  'arc length of curve between the underint pts

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
        FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
        BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
        CapHeight = 0.5
        ' These repeat the upper piece's cap formulas; CalcSleeveCapDiff below still receives the
        ' SlvLength that JacketUpperSleeve set.
        Cap = CapHeight * ((BCapline + FCapline) / 2) + udtSetting.SleeveCapHeight
        UArmLength = udtSetting.SleeveLength
        '   _______move x control pts closer together________
        FElbowUnderInt.X = FElbowUnderInt.X - 1.5
        BElbowUnderInt.X = BElbowUnderInt.X + 0.5
        '_____________________ Wrist___________________________
        BWristUnderInt.X = -1.5
        BWristUnderInt.Y = -0.375
        FWristUnderInt.X = udtSetting.SleeveHemCir * 0.4 - 1.5
        FWristUnderInt.Y = 0
        LegLength = LINELENGTH(BWristUnderInt, FWristUnderInt)
        Locate(BWristUnderInt, BElbowUnderInt, LegLength, FWristUnderInt)
        LinePt(BWristUnderInt, FWristUnderInt, LegLength, -gdRAngle, FWristUnderInt)
        '   ---- Front cap locate
        '- - - - - - gather pts
        dpP0.X = 0
        dpP0.Y = UArmLength
        dpP1.X = 0.25
        dpP1.Y = UArmLength
        ' These steps leave FCapUnderInt.X equal to FUArmPt.X minus its old X (for example, 8 and
        ' 7 give 1), with Y unchanged. LocatePtArc then moves it to the point FCapArcUnder along
        ' the new front seam from the wrist.
        FCapShift = FUArmPt.X - FCapUnderInt.X
        FCapShift = FCapUnderInt.X - FCapShift
        FCapUnderInt.X = FCapUnderInt.X - FCapShift
        LocatePtArc(FWristUnderInt, FElbowUnderInt, FCapUnderInt, FCapArcUnder, FCapUnderInt)
        AddArcBP(dpP0, dpP1, FCapUnderInt)  'draw 1/2 pleat
        ' FCap3 is replaced by this half-pleat arc, so the front cap total below uses the under
        ' piece's share.
        FCap3 = LENGTHOFARC(dpP0, dpP1, FCapUnderInt)  'arc length of 1/2 pleat
        AddArcBP(FCapUnderInt, FElbowUnderInt, FWristUnderInt)  'draw underarm curve
        LocateMidArc(FCapUnderInt, FElbowUnderInt, FWristUnderInt, dpP2) 'locate midway for marking
        RectangleMarking(dpP2)    ' mark midway point of curve
        'backCap locate
        dpP0.X = 0
        dpP0.Y = UArmLength
        dpP1.X = -0.25
        dpP1.Y = UArmLength
        ' In the same way, BCapUnderInt.X and Cap1.X become Abs(X) - Abs(BUArmPt.X); for example,
        ' -5 and -8 give -3. BCap3 then totals the half-pleat arc to Cap1 and the line to
        ' BCapUnderInt.
        BCapShift = Math.Abs(BCapUnderInt.X) - Math.Abs(BUArmPt.X)
        BCapShift = BCapUnderInt.X - BCapShift
        BCapUnderInt.X = BCapUnderInt.X - BCapShift
        CapX = Math.Abs(Cap1.X) - Math.Abs(BUArmPt.X)
        CapX = Cap1.X - CapX
        Cap1.X = Cap1.X - CapX
        AddArcBP(dpP0, dpP1, Cap1)  '  draw 1/2 pleat
        AddLineBP(Cap1, BCapUnderInt) '  draw line between pts
        LegLength = LINELENGTH(Cap1, BCapUnderInt)
        BCap3 = LENGTHOFARC(dpP0, dpP1, Cap1) + LegLength  '  record sleeve cap length
        '   -------------draw wrist--------------
        MidWrist.X = FWristUnderInt.X - 0.25
        MidWrist.Y = FWristUnderInt.Y
        DrawHemlineCurve(BWristUnderInt, MidWrist, FWristUnderInt)
        LegLength = LENGTHOFARC(BCapUnderInt, BElbowUnderInt, BWristUnderInt)
        '--------------- mark length of back under arm for easing pattys
        LocatePtArc(BCapUnderInt, BElbowUnderInt, BWristUnderInt, BUarmLength1, P0)
        CircleMarking(P0)
        LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, BUarmLength2, P0)
        CircleMarking(P0)
        ' This repeats the upper piece's extension and hem construction on the under piece's back
        ' seam.
        LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, 4, P0)
        Locate(P0, BWristUnderInt, 2, P1)
        LinePt(P0, P1, 2, -gdRAngle, P1)
        Locate(BWristUnderInt, P0, 2, P2)
        LinePt(BWristUnderInt, P2, 2, gdRAngle, P2)
        DrawHemlineSeam(P0, P1)
        DrawHemlineSeam(P1, P2)
        DrawMarkings(P0, BWristUnderInt)
        If udtSetting.SeamAll = 0 Then
            DrawHemlineSeam(P2, BWristUnderInt)
        End If
        If udtSetting.SeamAll > 0 Then
            Locate(P2, P1, -udtSetting.SleeveHemWidth, Ph3)
            Locate(FWristUnderInt, FElbowUnderInt, udtSetting.SeamAll, Ph4) '  outside front wrist seam
            Locate(FElbowUnderInt, FWristUnderInt, udtSetting.SeamAll, Ph1) '  outside front elbow seam
            LinePt(FWristUnderInt, Ph4, udtSetting.SeamAll, -gdRAngle, Ph4)
            LinePt(FElbowUnderInt, Ph1, udtSetting.SeamAll, gdRAngle, Ph1)
            Locate(Ph4, Ph1, -udtSetting.SleeveHemWidth, Ph0)
            Locate(FWristUnderInt, FElbowUnderInt, -udtSetting.SleeveHemWidth, Ph1)   '  out turn
            Locate(BWristUnderInt, BElbowUnderInt, -udtSetting.SleeveHemWidth, Ph2)
            DrawHemlineSeam(P2, Ph3)
            DrawHemlineSeam(Ph3, Ph2)
            DrawHemlineSeam(Ph1, Ph0)
            DrawHemlineSeam(Ph0, Ph4)
            dpP0.X = Ph1.X - 0.25
            dpP0.Y = Ph1.Y
            DrawHemlineSeamCurve(Ph2, dpP0, Ph1)
        End If
        AddArcBP(BCapUnderInt, BElbowUnderInt, P0)
        dpP0.X = 0
        dpP0.Y = UArmLength
        CircleMarking(dpP0)

        '_______Center Line
        dpP0.X = 0
        dpP0.Y = UArmLength - 2
        dpP1.X = 0
        ' MidBWrist is the upper piece's MidWrist, so the grainline ends 2 above that wrist level.
        dpP1.Y = MidBWrist.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' FCap1, FCap2, BCap1 and BCap2 still hold the upper piece's values, while FCap3 and BCap3
        ' were reset here. CapLength and ArmLength hold the cap total and the armhole total side
        ' by side.
        gdFCapLength = FCap1 + FCap2 + FCap3
        gdBCapLength = BCap1 + BCap2 + BCap3
        CapLength = gdBCapLength + gdFCapLength
        ArmLength = gdBArmLength + gdFArmLength

        CalcSleeveCapDiff(FUArmPt, BUArmPt, SlvLength, CapDiff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(119, colSleeve, True)
        End If
        ' The flip comes after the seams so the allowance is mirrored with the piece; the label is
        ' drawn afterwards, so it stays out of the flip.
        FlipSelectedVertical(119)
        dpP0.X = -1
        dpP0.Y = gdShWrist - 8
        gsPieceName = "Under Sleeve"
        DrawText(dpP0, 119)

        dpP0.X = 15
        dpP0.Y = 0
        SeparatePieces(119, dpP0)
    End Sub

End Module
