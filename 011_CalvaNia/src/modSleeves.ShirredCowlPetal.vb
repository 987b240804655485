' Drafts three sleeve styles, shirred, cowl and petal, as CAD outlines on layer 119 (petal also on
' layer 120). Each Sub derives the cap height and bicep halves from the front and back cap lines,
' then builds cap points and draws arcs and lines through the gActiveCAD layer and colour it has
' just set. The working values (Cap, BBicep, Cap1 and so on) are shared module-level variables
' that each Sub fully reassigns before use, so the Subs do not depend on being called in any
' order. Cap lengths and bicep width are written back to globals such as gdBCapLength,
' gdFCapLength and gdBicepWidth for later code to read. Any exception goes to GeneralError with
' the Sub's name and is not rethrown, so whatever was drawn before the failure stays drawn.
Option Explicit On
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modLayerConstants
Imports CalvaNia.modCalculations
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modStructures
Imports CalvaNia.modGlobals
Imports CalvaNia.modText
Imports CalvaNia.modCameo

Partial Module modSleeves

    ''' <summary>
    ''' Builds one sleeve piece: a cap of arc, line and arc on each side, straight underarm-to-elbow
    ''' seams, and a lower sleeve whose back leg is swung about the elbow before the wrist and short
    ''' side are added.
    ''' </summary>
    Friend Sub ShirredSleeve()

        Try

            gbShirtSleeve = False

            ' GetSleeveCapline fills FCapline, BCapline and CapHeight, and the lines below use all
            ' three.
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap is the mean cap line scaled by CapHeight plus the extra cap height setting. Each
            ' half bicep is the horizontal leg of a right triangle whose hypotenuse is that cap
            ' line. For example, caplines 10 and 9 with CapHeight 0.6 and no extra height give Cap
            ' 5.7, BBicep about 8.22 and FBicep about 6.97. Math.Sqrt returns NaN, not an
            ' exception, if Cap exceeds a cap line.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Elbow is capped just under the measured bicep when the drafted bicep is wider;
            ' otherwise it is taken a quarter below the drafted bicep. With Bicep 15.18 and a
            ' measured bicep of 12, Elbow is 11.875.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The frame puts X = 0 on the sleeve centre, back at negative X and front at positive
            ' X. The underarm line is at Y = UArmLength, the wrist at Y = 0 and the cap top at
            ' SlvLength.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' CenterBicep is the X midway between the two underarm points, since -BBicep + Bicep/2
            ' equals (FBicep - BBicep)/2.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = udtSetting.SleeveHemCir / 4

            ' Layer and colour must be set before the first Add call so every entity from this Sub
            ' lands on layer 119.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            'Back Cap
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            ' Cap1 and Cap3 both lie on the line from the 7/8 back-bicep underarm point to
            ' (-Bicep/8, SlvLength). Cap1 sits BBicep/8 from the lower end and Cap3 sits Bicep/8
            ' from the upper end, which gives the straight middle run of the back cap.
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            ' Cap2 is where line PtA–PtB crosses line PtC–PtD, then Locate is given a negative
            ' distance of 0.25 relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            ' The front cap repeats this from the 3/4 front-bicep underarm point: Cap4 sits
            ' FBicep/4 up the line and Cap5 sits Bicep/8 down from (Bicep/8, SlvLength).
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            'find bicep pts
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' The front wrist X is set three half-wrists past the bicep centre, and Y = 0.
            FWristPt.X = CenterBicep + dHalfWrist * 3
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'draw arc from bicep to armsceye from back side
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            ' The same three points go to AddArcBP and LENGTHOFARC, so BCap1 is the length of the
            ' arc actually drawn. The middle point sits 0.25 in from the underarm along the
            ' underarm line.
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            ' The filled circle sits where the distance measured up the back cap from the underarm
            ' reaches gdBArmBot. For example, gdBArmBot 3 and BCap1 1.2 put it 1.8 along
            ' Cap1→Cap3.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            ' gdBCapLength is the whole back cap: the lower arc, the straight run and the top arc
            ' from (0, SlvLength) to Cap3.
            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            'draw arc from bicep to armsceye from frnt side
            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            ' gdFCapLength mirrors the back total, built from the top arc to Cap5, the straight
            ' run Cap5–Cap4 and the arc down to FUarmPt.
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)

            ' The front match point gets a rectangle marker and the back one a circle, each placed
            ' by the same cap-distance rule.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(BUArmPt, BElbowPt)

            'draw sleeve wrist
            LegLength = LINELENGTH(FElbowPt, FWristPt)

            ' The wrist is built around dpP0 = (0, 0). P0 is one half-wrist toward the half-elbow
            ' point, then turned by gdRAngle each way to give BWristPt and P2.
            dpP0.X = 0
            dpP0.Y = BUArmPt.Y - udtSetting.SleeveLength
            dpP1.X = -(BElbow / 2)
            dpP1.Y = ShldElbow
            Locate(dpP0, dpP1, dHalfWrist, P0)
            LinePt(dpP0, P0, dHalfWrist, gdRAngle, BWristPt)
            LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)
            ' P3 starts at the front leg length along the back wrist-to-elbow line, then is pulled
            ' onto a circle of radius BElbow/2 around dpP0, which is the same distance as
            ' BElbowPt.
            Locate(BWristPt, BElbowPt, LegLength, P3)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)

            ' dAngle is the angle at dpP0 between BElbowPt and P3. P2 and BWristPt are then turned
            ' by -dAngle about dpP0 with their distances kept.
            dAngle = CalcAngle(dpP0, BElbowPt, P3)

            dpP1.X = P2.X + dHalfWrist
            dpP1.Y = P2.Y
            LocatePtArc(BWristPt, P2, dpP1, 2, P1)

            LegLength = LINELENGTH(dpP0, P1)
            LinePt(dpP0, P1, LegLength, -dAngle, P2)

            LegLength = LINELENGTH(dpP0, BWristPt)
            ' VB names ignore case, so BWristPT here is the same variable as BWristPt.
            LinePt(dpP0, BWristPT, LegLength, -dAngle, BWristPT)

            AddLineBP(BWristPt, BElbowPt)
            FilledCircleMarking(BElbowPt)
            FilledCircleMarking(FElbowPt)

            AddLineBP(BWristPt, P2)
            RectangleMarking(BWristPt)
            AddLineBP(dpP0, P2)
            FilledRectangleMarking(P2)

            'draw the shortside
            dpP1.X = P1.X + dHalfWrist
            dpP1.Y = P1.Y + 0.25
            ' This arc length is measured before P1 and FWristPt are moved by -6, and it is reused
            ' below so the new short-side arc keeps that length.
            LegLength = LENGTHOFARC(P1, dpP1, FWristPt)
            Locate(P1, dpP0, -6, P1)
            Locate(FWristPt, FElbowPt, -6, FWristPt)

            AddLineBP(FElbowPt, FWristPt)
            dpP1.X = P1.X + dHalfWrist
            dpP1.Y = P1.Y
            ' LocatePtArc rewrites P1 as the point LegLength along the arc that starts at the
            ' moved FWristPt, so the short side closes at the stored length.
            LocatePtArc(FWristPt, dpP1, P1, LegLength, P1)
            AddLineBP(P1, FWristPt)
            RectangleMarking(FWristPt)

            AddLineBP(dpP0, P1)
            FilledRectangleMarking(P1)

            ' The grainline is vertical at X = -CapDiff and runs from 1 above the back wrist to 2
            ' below the cap top.
            dpP0.X = -CapDiff
            dpP0.Y = BWristPT.Y + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' CalcSleeveCapDiff fills CapDiff from the underarm points and the cap-top Y, and the
            ' top notch is drawn at X = -CapDiff.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3

            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, 119)

            ' Seam allowance is added around layer 119 only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

        Catch ex As Exception
            ' The Sub's own name is looked up by reflection so GeneralError can report where the
            ' failure happened.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Builds a cowl sleeve by splitting the cap at the centre line and turning the back and front
    ''' cap points in opposite directions about an elbow-level pivot. The gap this opens at the top
    ''' is bridged by a straight line.
    ''' </summary>
    Friend Sub CowlSleeve()

        Dim PtT1 As Point2d = Nothing
        Dim PtT2 As Point2d = Nothing
        Dim PtT3 As Point2d = Nothing

        Try

            gbShirtSleeve = False

            ' Here the cap lines come straight from the armhole lengths plus 0.15 and the ease
            ' setting, and the cap height factor comes from gdCapIncrement, not from
            ' GetSleeveCapline.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.7 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)

            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            'correction for 12SM forearm making 26 not wide enough
            dHalfWrist = udtSetting.SleeveHemCir / 4
            ' The final half-wrist is half of the smaller of the hem circumference and the bicep.
            ' With Bicep 15.18, a hem of 10 gives 5 and a hem of 18 gives 7.59.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            'Back Cap
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' Cap0 is the unturned cap top. It is turned both ways below to give the two ends of
            ' the top gap.
            Cap0.X = 0
            Cap0.Y = SlvLength

            'find bicep pts
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            BWristPt.X = -dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'rotate the grain line of the back side of the sleeve
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0
            ' DartAngle comes from INCHtoRAD with the vertical centre line from cap top to wrist
            ' and 8. It drives every rotation below.
            DartAngle = INCHtoRAD(dpP0, dpP1, 8)

            ' PtT1 is the pivot on the centre line at elbow height, and each LinePt call keeps a
            ' point's distance from it while turning it.
            PtT1.X = 0
            PtT1.Y = ShldElbow

            'rotate the back sleeve cap points
            LegLength = LINELENGTH(PtT1, BUArmPt)
            ' BUArmPt must be turned before dpP1 is built from it, so the arc's middle point
            ' follows the turned underarm point.
            LinePt(PtT1, BUArmPt, LegLength, DartAngle, BUArmPt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPT.Y

            LegLength = LINELENGTH(PtT1, Cap1)
            ' Cap1 is turned before the arc is drawn and measured, so BCap1 and the gdBArmBot
            ' marker use the turned position.
            LinePt(PtT1, Cap1, LegLength, DartAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(PtT1, Cap2)
            LinePt(PtT1, Cap2, LegLength, DartAngle, Cap2)

            LegLength = LINELENGTH(PtT1, Cap3)
            LinePt(PtT1, Cap3, LegLength, DartAngle, Cap3)
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            LegLength = LINELENGTH(PtT1, Cap0)
            ' PtT2 is the back-turned cap top, and the back top arc runs from it to the turned
            ' Cap3.
            LinePt(PtT1, Cap0, LegLength, DartAngle, PtT2)
            dpP1.X = PtT2.X - 0.25
            dpP1.Y = PtT2.Y - 0.1
            AddArcBP(PtT2, dpP1, Cap3)

            ' PtT3 is the same cap top turned the other way. LegLength still holds the
            ' pivot-to-Cap0 distance, so both ends sit at the same radius.
            LinePt(PtT1, Cap0, LegLength, -DartAngle, PtT3)
            dpP1.X = PtT3.X + 0.25
            dpP1.Y = PtT3.Y - 0.1

            LegLength = LINELENGTH(PtT1, Cap5)
            ' Front points are turned by -DartAngle, the opposite way to the back, before they are
            ' drawn.
            LinePt(PtT1, Cap5, LegLength, -DartAngle, Cap5)
            AddArcBP(PtT3, dpP1, Cap5)

            LegLength = LINELENGTH(PtT1, Cap4)
            LinePt(PtT1, Cap4, LegLength, -DartAngle, Cap4)


            AddLineBP(Cap4, Cap5)

            LegLength = LINELENGTH(PtT1, FUarmPt)
            LinePt(PtT1, FUarmPt, LegLength, -DartAngle, FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUArmPT.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            EaseCircleMarking(Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' This line joins the two turned cap tops, closing the opening made by the rotation.
            AddLineBP(PtT3, PtT2)

            XOffset = 0

            ' DrawSleeveTreatment receives the cap-top Y, the turned underarm points and a zero X
            ' offset.
            DrawSleeveTreatment(SlvLength, FUarmPt, BUarmPt, XOffset)

            dpP1.X = PtT3.X
            dpP1.Y = PtT3.Y - 0.25
            ' Each turned cap top gets a notch running 0.25 straight down.
            DrawNotch(PtT3, dpP1)
            dpP1.X = PtT2.X
            dpP1.Y = PtT2.Y - 0.25
            DrawNotch(PtT2, dpP1)

            ' These globals are published for later code: no cap offset, the cap-top Y and the
            ' width between the turned underarm points.
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3

            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Builds a petal sleeve as two overlapping pieces. The back piece on layer 119 runs past the
    ''' cap top into the front cap, the front piece on layer 120 runs into the back cap, and each
    ''' closes with an arc down toward its own underarm.
    ''' </summary>
    Friend Sub PetalSleeve()

        Dim PtT1 As Point2d = Nothing
        Dim PtT2 As Point2d = Nothing
        Dim PtT3 As Point2d = Nothing

        Try

            gbShirtSleeve = False

            FCapline = gdFArmLength + udtSetting.SleeveCapEase + 0.15
            BCapline = gdBArmLength + udtSetting.SleeveCapEase + 0.15
            CapHeight = 0.7 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)

            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' The half-wrist is half of the smaller of the hem circumference and the bicep, and
            ' the wrist points sit at Y = 0.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            'back cap
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)


            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            'find bicep pts
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            BWristPt.X = -dHalfWrist
            BWristPt.Y = 0

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = dHalfWrist
            FWristPt.Y = 0

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' The back petal edge starts 1.5 down the back underarm-to-wrist line and is shifted
            ' 0.5 toward the centre.
            Locate(BUArmPt, BWristPt, 1.5, PtT1)
            PtT1.X = PtT1.X + 0.5

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            ' FCap1 measures the front top arc only to choose how PtT2 is found. Nothing is drawn
            ' on layer 119 until the back cap below.
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            ' PtT2 ends up 3.5 from the cap top along the front cap. If the top arc is shorter,
            ' the rest is taken along Cap5→Cap4; for example, FCap1 = 2 puts PtT2 1.5 past Cap5.
            ' Otherwise PtT2 lies on the arc itself.
            If FCap1 < 3.5 Then
                Locate(Cap5, Cap4, 3.5 - FCap1, PtT2)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength
                LocatePtArc(dpP0, dpP1, Cap5, 3.5, PtT2)
            End If

            ' PtT3, 5 below the cap top on the centre line, is the third point for the petal-edge
            ' arc.
            PtT3.X = 0
            PtT3.Y = SlvLength - 5

            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3

            ' The petal edge is an arc from PtT1 to PtT2 built with PtT3, and a line from the
            ' underarm to PtT1 completes the back piece's lower side.
            AddArcBP(PtT1, PtT3, PtT2)
            AddLineBP(BUArmPt, PtT1)

            ' The overlap into the front is drawn the same way PtT2 was found: arc plus line when
            ' the top arc is under 3.5, or a shorter arc ending at PtT2.
            If FCap1 < 3.5 Then
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, Cap5)
                AddLineBP(Cap5, PtT2)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, PtT2)
            End If

            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4.5
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Back Sleeve"
            DrawText(dpP0, 119)

            ' The front piece is drafted in the same coordinates on its own layer and colour, so
            ' its entities can be handled apart from the back piece.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' PtT2 is reused as the front petal start, 1.5 down the front underarm-to-wrist line
            ' and 0.5 toward the centre.
            Locate(FUarmPt, FWristPt, 1.5, PtT2)
            PtT2.X = PtT2.X - 0.5

            ' PtT1 is placed 3.5 from the cap top along the back cap. When BCap3 is shorter, the
            ' rest is located on the curve through Cap3, Cap2 and Cap1.
            If BCap3 < 3.5 Then
                LocatePtArc(Cap3, Cap2, Cap1, 3.5 - BCap3, PtT1)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength
                LocatePtArc(dpP0, dpP1, Cap3, 3.5, PtT1)
            End If

            PtT3.X = 0
            PtT3.Y = SlvLength - 5

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            ' gdFCapLength is taken from the front piece, and gdBCapLength was set earlier from
            ' the back piece.
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' The front petal edge mirrors the back one, running from PtT2 to PtT1 with PtT3 as
            ' the third point.
            AddArcBP(PtT2, PtT3, PtT1)

            dpP0.X = FBicep
            dpP0.Y = SlvLength - Cap

            AddLineBP(FUarmPt, PtT2)

            ' The front piece's overlap into the back cap uses the same 3.5 rule as PtT1.
            If BCap3 < 3.5 Then
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, Cap3)
                AddLineBP(Cap3, PtT1)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, PtT1)
            End If

            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4.5
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Front Sleeve"
            DrawText(dpP0, 120)

            ' CapDiff is recalculated from the final underarm points, but no notch or grainline
            ' here uses it.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            ' Unlike the cowl sleeve, no single bicep width is published for this two-piece
            ' sleeve.
            gdBicepWidth = 0

            dpP0.X = 10
            dpP0.Y = 0

            ' Both pieces were drawn in one frame and overlap until SeparatePieces is given layer
            ' 120 and the point (10, 0), after seams have been added to each layer.
            SeparatePieces(120, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

End Module
