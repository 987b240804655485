' Drafts sleeve pieces for several styles on sleeve layer 119 of the active CAD drawing. Each
' routine works from module-level armhole lengths, style choices and settings rather than from
' parameters, and leaves its results in shared globals. The three shaped sleeves get a cap height
' from the armhole type, solve each bicep half with the cap line as hypotenuse, and then draw the
' cap, side lines and hem. They store the cap lengths in gdBCapLength and gdFCapLength, and where
' the cap is not a single arc they place armhole notches gdBArmBot and gdFArmBot from the
' underarms, so those values must be set first. The two circle sleeves instead size an inner
' circle whose circumference equals the whole armhole, and they zero the cap differences.
Imports CalvaNia.modDefaultsStructures
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modMarkings

Partial Module modSleeves
    ''' <summary>
    ''' Draws a sleeve whose side lines are shortened to three quarters and swung apart, with a
    ''' dipped two-arc wrist. It then marks either a placket opening or, when there is no placket,
    ''' cuff opening points.
    ''' </summary>
    Friend Sub BishopSleeve()

        ' Lengths of the back and front halves of the wrist curve, measured after each is drawn.
        Dim BArmDart As Double
        Dim FArmDart As Double
        ' Multiplier on DartAngle that sets how far each side line is rotated.
        Dim Offset As Double

        ' DESCRIPTION:  Constructs a basic sleeve for a Bishop style sleeve.

        Try
            gbShirtSleeve = False
            ' Each cap line is that side's armhole length plus cap ease. It becomes the hypotenuse
            ' from the underarm to the cap top.
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase

            ' If ArmholeType matches none of these cases, CapHeight keeps whatever value the
            ' module-level variable last held.
            Select Case udtStyle.ArmholeType
                'determine cap height for a Regular armhole
                Case eArmholeType.Regular
                    CapHeight = 0.7 - gdCapIncrement
                    'moderate armhole
                Case eArmholeType.Fashion
                    CapHeight = 0.5 - gdCapIncrement
                    'low armhole
                Case eArmholeType.Extreme
                    CapHeight = 0.3 - gdCapIncrement
            End Select
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' The wrist line is at Y = 0, with the cap top on X = 0. The underarms sit
            ' SleeveLength above the wrist, and the cap top sits a further Cap plus ShoulderHeight
            ' above them.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            Cap0.X = 0
            Cap0.Y = SlvLength
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BWristPt.X = -BBicep
            ' Both wrist points start at Y = 0 directly below their underarms, since the front one
            ' also reads BUArmPt.Y. They are shortened and rotated further down.
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FWristPt.X = FBicep
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' An underarm seam shorter than half the default wrist length gets the smaller
            ' multiplier. With SleeveWristLen 8 the threshold is 4, so an underarm length of 3
            ' gives 1.5.
            If (UArmLength < udtDefault.SleeveWristLen / 2) Then
                Offset = 1.5
            Else
                Offset = 2.5
            End If

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' Cap1 lies one third of the straight distance from the back underarm toward the cap
            ' top. It splits the back cap into a lower arc and an upper arc.
            LegLength = LINELENGTH(BUArmPt, Cap0)
            Locate(BUArmPt, Cap0, LegLength / 3, Cap1)
            dpP0.X = Cap1.X
            dpP0.Y = 0
            ' DartAngle comes from INCHtoRAD, using Cap1, the point straight below it on the wrist
            ' line, and 2.
            DartAngle = INCHtoRAD(Cap1, dpP0, 2)

            ' The control point sits 0.25 inside the underarm at the same height and shapes the
            ' lower back arc. The front mirrors this layout with +0.25.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            Call AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Call EaseCircleMarking(Cap1)

            ' The upper back arc runs from the cap top, with its control point 0.25 toward the
            ' back at the same height, down to Cap1. Its length plus the lower arc's gives the
            ' full back cap length.
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            Call AddArcBP(Cap0, dpP1, Cap1)
            BCap2 = LENGTHOFARC(Cap0, dpP1, Cap1)
            gdBCapLength = BCap1 + BCap2

            ' The back notch goes on the upper arc at gdBArmBot − BCap1 from Cap1, so it lies
            ' gdBArmBot from the underarm along the cap. With gdBArmBot 3 and BCap1 2, it lands 1
            ' along the upper arc.
            Call LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
            Call FilledCircleMarking(P0)

            ' Each wrist point moves to UArmLength × 0.75 from its underarm, so the side keeps
            ' three quarters of its length. With UArmLength 16, the wrist rises from Y 0 to Y 4.
            Locate(FUarmPt, FWristPt, UArmLength * 0.75, FWristPt)
            Locate(BUArmPt, BWristPt, UArmLength * 0.75, BWristPt)

            LegLength = LINELENGTH(BUArmPt, BWristPt)
            ' LinePt swings the side line about the underarm by the scaled dart angle and keeps
            ' its length. The back uses the negative angle and the front the positive one, so the
            ' two sides mirror each other.
            LinePt(BUArmPt, BWristPt, LegLength, -(DartAngle * Offset), BWristPt)
            AddLineBP(BUArmPt, BWristPt)

            LegLength = LINELENGTH(FUarmPt, Cap0)
            ' Cap2 mirrors Cap1: it lies one third of the way from the front underarm toward the
            ' cap top, and it splits the front cap into an upper arc and a lower arc.
            Locate(FUarmPt, Cap0, LegLength / 3, Cap2)

            dpP1.X = 0.25
            dpP1.Y = SlvLength
            Call AddArcBP(Cap0, dpP1, Cap2)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap2)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            Call AddArcBP(Cap2, dpP1, FUarmPt)
            FCap2 = LENGTHOFARC(Cap2, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2
            Call EaseCircleMarking(Cap2)
            dpP0.X = 0.25
            dpP0.Y = SlvLength
            ' The front notch is found like the back one, gdFArmBot from the front underarm along
            ' the cap. dpP0 serves as both the arc control point and the result.
            Call LocatePtArc(Cap2, dpP0, Cap0, gdFArmBot - FCap2, dpP0)
            Call FilledRectangleMarking(dpP0)

            LegLength = LINELENGTH(FUarmPt, FWristPt)
            LinePt(FUarmPt, FWristPt, LegLength, DartAngle * Offset, FWristPt)
            AddLineBP(FUarmPt, FWristPt)

            ' The wrist is two arcs that meet at (0, BWristPt.Y − 1), one unit below the back
            ' wrist point, so the hem dips at the center. The back control point is also dropped
            ' 0.1.
            dpP0.X = FWristPt.X - 0.25
            dpP0.Y = FWristPt.Y
            dpP1.X = 0
            dpP1.Y = BWristPt.Y - 1
            Call AddArcBP(FWristPt, dpP0, dpP1)
            FArmDart = LENGTHOFARC(FWristPt, dpP0, dpP1)
            dpP0.X = BWristPt.X + 0.25
            dpP0.Y = BWristPt.Y - 0.1
            dpP1.X = 0
            dpP1.Y = BWristPt.Y - 1
            Call AddArcBP(BWristPt, dpP0, dpP1)
            BArmDart = LENGTHOFARC(BWristPt, dpP0, dpP1)

            ' The grainline runs down the center from 2 below the cap top to 1 above the back
            ' wrist point.
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            Call DrawGrainline(dpP0, dpP1)

            'Store the total width of the wrist opening
            gdFinWrist = FArmDart + BArmDart

            'Create Bishop style sleeve

            Dim ptOpeningStart As New Point2d
            Dim ptOpeningEnd As New Point2d

            ' A placket takes precedence: cuff marks are drawn only when no placket is chosen.
            If (udtStyle.SleevePlacket > 0) Then
                dpP1.X = BWristPt.X + 0.25 'these are temporary points used in locate function
                dpP1.Y = BWristPt.Y - 0.1
                dpP0.X = 0
                dpP0.Y = BWristPt.Y - 1
                ' The opening starts along the back wrist arc, a third of the wrist width less 0.5
                ' from the back seam. A wrist width of 12 puts it 3.5 along. The points passed
                ' repeat the back wrist arc's control and end points.
                Call LocatePtArc(BWristPt, dpP1, dpP0, gdFinWrist / 3 - 0.5, ptOpeningStart)

                ' ptOpeningEnd lies 0.25 along the straight line toward the wrist's center point,
                ' not along the arc.
                Locate(ptOpeningStart, dpP0, 0.25, ptOpeningEnd)

                ' Only these two texts draw anything. Any other placket text leaves only the
                ' located points.
                Select Case udtStyleText.SleevePlacket
                    Case "Tailored"
                        Dim SlashLength As Double
                        ' Tailored draws a 4.5 slash straight up from the opening start. It labels
                        ' the slash halfway up, 0.5 to the side, at angle gdRAngle.
                        SlashLength = 4.5

                        dpP1.X = ptOpeningStart.X
                        dpP1.Y = ptOpeningStart.Y + SlashLength
                        Call DrawDartLeg(ptOpeningStart, dpP1) 'draw a dart-like line straight up

                        dpP0.X = ptOpeningStart.X + 0.5
                        dpP0.Y = ptOpeningStart.Y + SlashLength / 2
                        gsPieceName = "Slash Line"
                        DrawTextToAngle(dpP0, gdRAngle)

                    Case "Bias Bound"
                        ' Bias Bound draws three lines that meet at one apex, directly over the
                        ' opening start and 3 above the front wrist's height. They start from the
                        ' opening start, from 0.125 beside it, and from the opening end.
                        dpP1.X = ptOpeningStart.X
                        dpP1.Y = FWristPt.Y + 3
                        Call DrawDartLeg(ptOpeningStart, dpP1)

                        dpP0.X = ptOpeningStart.X + 0.125
                        dpP0.Y = ptOpeningStart.Y
                        dpP1.X = ptOpeningStart.X
                        dpP1.Y = FWristPt.Y + 3
                        Call DrawDartLeg(dpP0, dpP1)

                        dpP1.X = ptOpeningStart.X
                        dpP1.Y = FWristPt.Y + 3
                        Call DrawDartLeg(ptOpeningEnd, dpP1)

                End Select
            Else
                If (udtStyle.SleeveCuff > 0) Then
                    dpP1.X = BWristPt.X + 0.25 'these are temporary points used in locate function
                    dpP1.Y = BWristPt.Y - 0.1
                    dpP0.X = 0
                    dpP0.Y = BWristPt.Y - 1
                    Call LocatePtArc(BWristPt, dpP1, dpP0, gdFinWrist / 3 - 0.5, ptOpeningStart)

                    ' The cuff opening end lies 1 further along the same back wrist arc, and both
                    ' ends get circle marks.
                    Call LocatePtArc(ptOpeningStart, dpP1, dpP0, 1, ptOpeningEnd)
                    CircleMarking(ptOpeningStart)
                    CircleMarking(ptOpeningEnd)
                End If
            End If

            dpP0.X = -2
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            Call DrawText(dpP0, 119&)

            ' CalcSleeveCapDiff takes both underarm points and the sleeve height and sets CapDiff.
            ' The bell and cap sleeves use CapDiff to place their shoulder notch.
            Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            ' Seam allowances are added only when a positive SeamAll is set.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(119&, colSleeve, True)
            End If
        Catch Ex As Exception
            ' Any exception ends construction and is reported through GeneralError under this
            ' method's name.
            Dim strName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strName, Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds on the Bishop layout, but the sides keep their full length when swung out, the hem is
    ''' a single arc, and a shoulder notch is drawn.
    ''' </summary>
    Friend Sub BellSleeve()

        ' DESCRIPTION:  Constructs a basic bell sleeve.

        Dim Offset As Double

        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase

            Select Case udtStyle.ArmholeType
                'determine cap height for a Regular armhole
                Case eArmholeType.Regular
                    CapHeight = 0.7 - gdCapIncrement
                'moderate armhole
                Case eArmholeType.Fashion
                    CapHeight = 0.5 - gdCapIncrement
                'low armhole
                Case eArmholeType.Extreme
                    CapHeight = 0.3 - gdCapIncrement
            End Select
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            Cap0.X = 0
            Cap0.Y = SlvLength
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BWristPt.X = -BBicep
            ' The wrist points start at Y = 0 here and are rotated without being shortened first.
            BWristPt.Y = 0

            FUarmPt.X = FBicep
            FUarmPt.Y = BUArmPt.Y
            FWristPt.X = FBicep
            FWristPt.Y = BWristPt.Y

            If (UArmLength < udtDefault.SleeveWristLen / 2) Then
                Offset = 1.5
            Else
                Offset = 2.5
            End If

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            LegLength = LINELENGTH(BUArmPt, Cap0)
            Locate(BUArmPt, Cap0, LegLength / 3, Cap1)
            dpP0.X = Cap1.X
            dpP0.Y = 0
            DartAngle = INCHtoRAD(Cap1, dpP0, 2)

            ' For a low armhole the cap is one arc from the back underarm through the cap top to
            ' the front underarm, with no ease or notch marks, and its length is split evenly.
            ' Every other type draws the two-arc cap on each side with ease and notch marks.
            Select Case udtStyle.ArmholeType
                Case eArmholeType.Extreme
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    Call AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    gdBCapLength = gdFCapLength 'Since this is a straight line, not a curve, both curves are the same length
                Case Else
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    Call AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    Call EaseCircleMarking(Cap1)

                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    Call AddArcBP(Cap0, dpP1, Cap1)
                    BCap2 = LENGTHOFARC(Cap0, dpP1, Cap1)
                    gdBCapLength = BCap1 + BCap2

                    Call LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
                    Call FilledCircleMarking(P0)

                    LegLength = LINELENGTH(FUarmPt, Cap0)
                    Locate(FUarmPt, Cap0, LegLength / 3, Cap2)

                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    Call AddArcBP(Cap0, dpP1, Cap2)
                    FCap1 = LENGTHOFARC(Cap0, dpP1, Cap2)

                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    Call AddArcBP(Cap2, dpP1, FUarmPt)
                    FCap2 = LENGTHOFARC(Cap2, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2
                    Call EaseCircleMarking(Cap2)
                    dpP0.X = 0.25
                    dpP0.Y = SlvLength
                    Call LocatePtArc(Cap2, dpP0, Cap0, gdFArmBot - FCap2, dpP0)
                    Call FilledRectangleMarking(dpP0)
            End Select

            LegLength = LINELENGTH(BUArmPt, BWristPt)
            LinePt(BUArmPt, BWristPt, LegLength, -(DartAngle * Offset), BWristPt)
            AddLineBP(BUArmPt, BWristPt)

            LegLength = LINELENGTH(FUarmPt, FWristPt)
            LinePt(FUarmPt, FWristPt, LegLength, DartAngle * Offset, FWristPt)
            AddLineBP(FUarmPt, FWristPt)

            ' The hem is one arc between the rotated wrist points, bowing through (0, BWristPt.Y −
            ' 1). Its length is taken as the wrist width.
            dpP1.X = 0
            dpP1.Y = BWristPt.Y - 1
            Call AddArcBP(BWristPt, dpP1, FWristPt)
            gdSleeveSloperYOffset = SlvLength
            gdFinWrist = LENGTHOFARC(BWristPt, dpP1, FWristPt)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = -2
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            Call DrawText(dpP0, 119&)

            Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            ' The shoulder notch is a 0.25 vertical mark down from the cap-top line, shifted
            ' CapDiff toward the back side, where X is negative.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            Call DrawNotch(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(119&, colSleeve, True)
            End If
        Catch Ex As Exception
            Dim strName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strName, Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a short sleeve whose sides extend only about 1 below the underarm. The cap is made of
    ''' arcs joined by straight segments, and the hem is curved.
    ''' </summary>
    Friend Sub CapSleeve()

        ' DESCRIPTION:  Constructs a basic cap sleeve.

        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            Select Case udtStyle.ArmholeType

                Case eArmholeType.Regular 'determine cap height for a Regular armhole
                    ' These ratios sit 0.1 below the other sleeves' ratios, giving a flatter cap.
                    CapHeight = 0.6 - gdCapIncrement

                Case eArmholeType.Fashion 'moderate armhole
                    CapHeight = 0.4 - gdCapIncrement

                Case eArmholeType.Extreme 'low armhole
                    CapHeight = 0.2 - gdCapIncrement

            End Select

            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' Cap drops by 0.5 only after the bicep widths are solved. The widths therefore come
            ' from the taller cap, while the drawn cap height uses the shorter one.
            Cap = Cap - 0.5

            ' Elbow stays at or under the measured bicep. A drafted bicep of 13 against a measured
            ' 12 gives 11.875; otherwise Elbow is 0.25 under the drafted bicep.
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
            ' ShldElbow is the elbow height, SleeveElbowDepth below the underarm line.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = Bicep / 2

            ''Calculate:
            '   Bicep line
            '   Cap points
            '       Each of these used to calculate the location of a C.P.
            dpP0.X = -(BBicep - BBicep / 8)
            ' Cap1 lies BBicep/8 along the line from seven eighths of the back bicep width toward
            ' the cap-top point an eighth of the bicep behind center.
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
            ' Cap2 is the intersection of line PtA–PtB with line PtC–PtD. The negative distance
            ' then moves it 0.25 away from PtA.
            Call FindInt(PtA, PtB, PtC, PtD, Cap2)
            Call Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            ' Cap3 lies Bicep/8 from the back cap-top point toward the same bicep point, so the
            ' straight back segment runs from Cap1 to Cap3.
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            ' Cap4 lies FBicep/4 from three quarters of the front bicep toward the front cap-top
            ' point. Cap5 lies Bicep/8 back from that top point.
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' Calculate other important points:
            '   Bicep line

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

            ' The wrist points are pulled to 1 from each underarm along the side line and then
            ' moved 0.125 inward. With Bicep 12, the front wrist starts at (6, 0) before this.
            Locate(FUarmPt, FWristPt, 1, FWristPt)
            Locate(BUArmPt, BWristPt, 1, BWristPt)

            FWristPt.X = FWristPt.X - 0.125
            BWristPt.X = BWristPt.X + 0.125

            ' MidHem is 0.5 from the back wrist point, toward the underarm rotated by −gdRAngle,
            ' and is then dropped 0.1. It shapes the hem arc.
            LinePt(BWristPt, BUArmPt, 0.5, -gdRAngle, MidHem)
            MidHem.Y = MidHem.Y - 0.1
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            Select Case udtStyle.ArmholeType
                ' On each side, the cap is an arc at the underarm, a straight segment, and an arc
                ' to the cap top. An armhole type not listed in this Select draws no cap.
                Case eArmholeType.Regular, eArmholeType.Fashion
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    Call AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)

                    ' The ease mark sits 1.5 along the back straight. The back notch sits
                    ' gdBArmBot − BCap1 along the same straight, which puts it gdBArmBot from the
                    ' underarm.
                    Call Locate(Cap1, Cap3, 1.5, dpEasePt)
                    Call EaseCircleMarking(dpEasePt)
                    Call Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    Call FilledCircleMarking(P0)

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    ' The top back arc runs from the cap top, with its control point 0.25 toward
                    ' the back, to Cap3. All three parts sum to the back cap length.
                    Call AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    Call AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)

                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    Call AddArcBP(Cap4, dpP1, FUarmPt)
                    Call EaseCircleMarking(Cap4)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    ' The front notch sits on the Cap4–Cap5 straight, gdFArmBot from the underarm
                    ' after the lower arc's length FCap3.
                    Call Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    Call FilledRectangleMarking(dpP1)
                Case eArmholeType.Extreme
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    Call AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' In this Extreme case the cap is a single arc from underarm to underarm.
                    ' Half its length is given to the front and half to the back, as in the bell sleeve.
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    gdBCapLength = gdFCapLength
            End Select
            ' The sides and the hem are drawn for every armhole type.
            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)

            AddArcBP(BWristPt, MidHem, FWristPt)

            Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            ' The grainline and shoulder notch share X = −CapDiff. The grainline runs from 1 above
            ' the wrist to 2 below the cap top.
            dpP0.X = -CapDiff
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            Call DrawNotch(dpP0, dpP1)


            dpP0.X = -1
            dpP0.Y = SlvLength - 1
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            Call DrawText(dpP0, 119&)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(119&, colSleeve, True)
            End If
        Catch Ex As Exception
            Dim strName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strName, Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a flat ring whose inner edge matches the whole armhole and whose outer edge lies
    ''' SleeveLength beyond it.
    ''' </summary>
    Friend Sub CircleSleeve()
        ' Purpose: Draw a shirt sleeve
        Dim R As Double
        Dim Totalvalue As Double

        Dim pt0 As New Point2d
        Dim pt1 As New Point2d

        Try

            'Set the drawing color to correspond to the sleeve layer
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            Totalvalue = gdBArmLength + gdFArmLength
            ' The value 6.28318530717958 is 2π, so R is the radius whose circumference equals both
            ' armhole halves together. An armhole of 18.85 gives R ≈ 3.
            R = Totalvalue / 6.28318530717958

            pt0.X = 0
            pt0.Y = 0
            pt1.X = 0
            pt1.Y = R
            ' The second point's distance from the center sets the radius, so (0, R) gives radius
            ' R.
            Call AddCircleBP(pt0, pt1)

            ' The outer radius is SleeveLength + R; with R 3 and SleeveLength 5, it is 8.
            pt1.Y = udtSetting.SleeveLength + R
            Call AddCircleBP(pt0, pt1)

            'Draw the seam allowance around the edge of the sleeve
            If udtSetting.SeamAll > 0 Then
                ' The seam allowance shrinks the inner circle and enlarges the outer one by
                ' SeamAll. Each new circle is recolored through the handle of the last entity
                ' added.
                pt1.Y = R - udtSetting.SeamAll
                Call AddCircleBP(pt0, pt1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, colSeams)

                pt1.Y = udtSetting.SleeveLength + R + udtSetting.SeamAll
                Call AddCircleBP(pt0, pt1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, colSeams)

            End If

            ' With no cap shape, both cap differences are zeroed.
            gdCapDiff = 0
            gdBCapDiff = 0
            dpP0.X = R + 2
            dpP0.Y = 0
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            giBodySideXData = eBodySide.Sleeve
            Call DrawText(dpP0, 119)

        Catch Ex As Exception
            Dim strName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strName, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' The inner circle matches CircleSleeve, but the outer circle is off center, so the ring is
    ''' deeper at the bottom than at the top.
    ''' </summary>
    Friend Sub OffsetCircleSleeve()
        ' Purpose: Draw a shirt sleeve offset from the center of the circle.
        ' This technique has the advantage of showing how much the sleeve concentrates the extra fabric over the bicep.
        ' At the same time, it tends to promote the idea that the sleeve has to be flexed into a curved shape.
        Dim R As Double
        Dim Totalvalue As Double

        Dim pt0 As New Point2d
        Dim pt1 As New Point2d
        Try

            'Set the drawing color to correspond to the sleeve layer
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            Totalvalue = gdBArmLength + gdFArmLength
            R = Totalvalue / 6.28318530717958

            pt0.X = 0
            pt0.Y = 0
            pt1.X = 0
            pt1.Y = R
            Call AddCircleBP(pt0, pt1)

            ' The outer circle's center drops R below the origin, yet the circle still passes
            ' through (0, SleeveLength + R), so its radius is SleeveLength + 2R. With R 3 and
            ' SleeveLength 5, the ring is 5 deep at the top and 11 at the bottom.
            dpP0.X = pt0.X
            dpP0.Y = pt0.Y - R
            pt1.Y = udtSetting.SleeveLength + R
            Call AddCircleBP(dpP0, pt1)

            'Draw the seam allowance around the edge of the sleeve
            If udtSetting.SeamAll > 0 Then
                pt1.Y = R - udtSetting.SeamAll
                Call AddCircleBP(pt0, pt1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, colSeams)

                ' The outer seam circle shares the offset center, so it stays SeamAll outside the
                ' outer edge all the way round.
                dpP0.X = pt0.X
                dpP0.Y = pt0.Y - R
                pt1.Y = udtSetting.SleeveLength + R + udtSetting.SeamAll
                Call AddCircleBP(dpP0, pt1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, colSeams)

            End If

            dpP0.X = R + 2
            dpP0.Y = 0
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            giBodySideXData = eBodySide.Sleeve
            Call DrawText(dpP0, 119)
            gdCapDiff = 0
            gdBCapDiff = 0

        Catch Ex As Exception
            Dim strName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strName, Ex)
        End Try
    End Sub

End Module
