' Drafts a two-piece raglan sleeve in the active CAD drawing, with the back piece on layer 119 and
' the front on layer 120. RaglanTwoPieceSleeve first derives the cap height and the back and front
' bicep widths from arm lengths and settings, then lays out the cap control points. It swings each
' half about the top center and grafts the shifted bodice raglan points (shoulder, neck, mid-neck,
' mid-chest) onto the sleeve. The front is finished and drawn before the back, because the shared
' center line pgc and the wrist height come from front values. Results are left in shared
' variables such as gdBicepWidth, the neck length totals and gdSleeveSloperYOffset.
Partial Module modSleeves

#Region " Private Types "


#End Region

#Region " Private Constants "


#End Region

#Region " Private Variables "

#End Region

    ''' <summary>
    ''' The sleeve frame has x negative toward the back and positive toward the front, with y =
    ''' SleeveLength as the underarm line and y = SlvLength as the top center. Most points are
    ''' shared variables, so Locate, LinePt and the other helpers overwrite them in place, and later
    ''' steps read the updated values.
    ''' </summary>
    Friend Sub RaglanTwoPieceSleeve()
        Dim x As Double = 0
        Dim y As Double = 0
        Dim p1b As New Point2d
        Dim p3b As New Point2d
        Dim p4b As New Point2d
        Dim p1f As New Point2d
        Dim p3f As New Point2d
        Dim p4f As New Point2d
        Dim pgf As New Point2d
        Dim pgb As New Point2d
        Dim pgc As New Point2d
        Dim dpP3 As New Point2d
        Dim dpP4 As New Point2d

        Try
            ' Each cap line is the arm length plus 0.15 plus the cap ease; for example, arm 8 with
            ' ease 0.35 gives 8.5.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.7 - gdCapIncrement
            ' Cap height is the average cap line times a factor, plus the height setting. With
            ' both cap lines at 8.5, gdCapIncrement 0.1 and no extra height, Cap = 8.5 * 0.6 =
            ' 5.1.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            ' Each half bicep is the horizontal leg of a right triangle with the cap line as
            ' hypotenuse and Cap as height: sqrt(8.5² − 5.1²) = 6.8. If Cap exceeds a cap line,
            ' Math.Sqrt returns NaN instead of throwing, and the NaN carries into every later
            ' point.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            ' A drafted bicep of 13.6 against a measured 12 gives Elbow 11.875; otherwise Elbow is
            ' the drafted width less 0.25.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' This shift centers the drafted bicep on x = 0 and is later applied to the neck,
            ' chest, shoulder and elbow points. BBicep 7 and FBicep 6.8 give Bicep 13.8 and
            ' CenterBicep −(7 − 6.9) = −0.1; equal halves give zero.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = udtSetting.SleeveHemCir / 4
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            ' Cap1 is located from the back point at 7/8 of the back bicep, at underarm height,
            ' toward the top center, BBicep/8 along.
            Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            ' Cap2 comes from FindInt on lines PtA–PtB and PtC–PtD, then is moved 0.25 through
            ' Locate relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)
            ' The front cap points mirror the back ones but start at 3/4 of the front bicep: Cap4
            ' lies FBicep/4 from there, and Cap5 lies Bicep/8 from the top center.
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' Layer 119 with colSleeve is the back piece and layer 120 with colUSleeve is the
            ' front. The same numbers feed DrawText, AddSeams and SeparatePieces at the end.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            '***BACK***
            '***UPPER BICEP SLEEVE CALCS***
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            ' BCap1 is the arc length from the underarm, through a point 0.25 inward, to Cap1.
            ' Cap2 is then placed from Cap1 toward Cap3 at the remainder of gdBLowerArmLength, so
            ' underarm-to-Cap2 targets that length.
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)

            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = DEG2RAD(10) '10-add to width of back to remove
            LegLength = LINELENGTH(BUArmPt, DartPoint)
            ' The back underarm, Cap1 and Cap2 are each passed to LinePt with the top-center
            ' pivot, their own distance from it and the same −10° angle. Each is overwritten with
            ' the result, so all three move by one shared turn.
            LinePt(DartPoint, BUArmPt, LegLength, -dAngle, BUArmPt)
            LegLength = LINELENGTH(Cap1, DartPoint)
            LinePt(DartPoint, Cap1, LegLength, -dAngle, Cap1)
            LegLength = LINELENGTH(Cap2, DartPoint)
            LinePt(DartPoint, Cap2, LegLength, -dAngle, Cap2)

            ' After the turn, Cap2 is refined again through LocatePtArc on the arc
            ' BUArmPt–Cap1–Cap2 against gdBLowerArmLength.
            LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)
            ' This offset carries the bodice back mid-arm point onto Cap2. Adding it to the bodice
            ' shoulder, neck, mid-neck and mid-chest points moves the raglan section as one; for
            ' example, mid-arm (−3, 10) and Cap2 (−5, 12) give (−2, 2).
            x = Cap2.X - gdpBMidArm.X
            y = Cap2.Y - gdpBMidArm.Y
            DartPoint.X = Cap2.X
            DartPoint.Y = Cap2.Y

            dpP1.X = gdpBShldPt.X + x
            dpP1.Y = gdpBShldPt.Y + y
            dpP2.X = 0
            dpP2.Y = SlvLength + 0.25
            ' This is the turn angle at Cap2 between the shifted shoulder point and a point 0.25
            ' above the top center. The four shifted points below are swung by it about Cap2 (now
            ' DartPoint), each at its own distance.
            dAngle = CalcAngle(Cap2, dpP1, dpP2)

            p1b.X = gdpBShldPt.X + x
            p1b.Y = gdpBShldPt.Y + y
            LegLength = LINELENGTH(DartPoint, p1b)
            LinePt(DartPoint, p1b, LegLength, dAngle, p1b)

            p3b.X = gdpBNeckPt.X + x
            p3b.Y = gdpBNeckPt.Y + y
            LegLength = LINELENGTH(DartPoint, p3b)
            LinePt(DartPoint, p3b, LegLength, dAngle, p3b)

            p4b.X = gdpRaglanBMidNeck.X + x
            p4b.Y = gdpRaglanBMidNeck.Y + y
            LegLength = LINELENGTH(DartPoint, p4b)
            LinePt(DartPoint, p4b, LegLength, dAngle, p4b)

            pgb.X = gdpBMidChest.X + x
            pgb.Y = gdpBMidChest.Y + y
            LegLength = LINELENGTH(DartPoint, pgb)
            LinePt(DartPoint, pgb, LegLength, dAngle, pgb)

            ' The neck points take the full centering shift and the mid-chest point takes half of
            ' it. The shoulder point p1b is shifted later, together with p1f.
            p3b.X = p3b.X + CenterBicep
            p4b.X = p4b.X + CenterBicep
            pgb.X = pgb.X + (CenterBicep / 2)

            '   ***FRONT***
            '***UPPER BICEP SLEEVE CALCS***
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            ' This is the front counterpart of the back cap-length step. Cap6 is placed from Cap4
            ' toward Cap5 at what remains of gdFLowerArmLength, and the front swings by +13°
            ' instead of −10°.
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = DEG2RAD(13)
            LegLength = LINELENGTH(FUarmPt, DartPoint)
            LinePt(DartPoint, FUarmPt, LegLength, dAngle, FUarmPt)
            LegLength = LINELENGTH(Cap4, DartPoint)
            LinePt(DartPoint, Cap4, LegLength, dAngle, Cap4)
            LegLength = LINELENGTH(Cap6, DartPoint)
            LinePt(DartPoint, Cap6, LegLength, dAngle, Cap6)

            LocatePtArc(FUarmPt, Cap4, Cap6, gdFLowerArmLength, Cap6)
            ' Unlike the back, the front armhole arc and its marking are drawn right away; the
            ' back arc waits until layer 119 is selected again.
            FilledRectangleMarking(Cap6)
            AddArcBP(FUarmPt, Cap4, Cap6)

            x = Cap6.X - gdpFMidArm.X
            y = Cap6.Y - gdpFMidArm.Y
            DartPoint.X = Cap6.X
            DartPoint.Y = Cap6.Y

            dpP1.X = gdpFShldPt.X + x
            dpP1.Y = gdpFShldPt.Y + y
            dpP2.X = 0
            dpP2.Y = SlvLength + 1.25
            ' The front reference point sits 1.25 above the top center, against 0.25 for the back.
            dAngle = CalcAngle(Cap6, dpP1, dpP2)

            p1f.X = gdpFShldPt.X + x
            p1f.Y = gdpFShldPt.Y + y
            LegLength = LINELENGTH(DartPoint, p1f)
            LinePt(DartPoint, p1f, LegLength, dAngle, p1f)

            p3f.X = gdpFNeckPt.X + x
            p3f.Y = gdpFNeckPt.Y + y
            LegLength = LINELENGTH(DartPoint, p3f)
            LinePt(DartPoint, p3f, LegLength, dAngle, p3f)

            p4f.X = gdpRaglanFMidNeck.X + x
            p4f.Y = gdpRaglanFMidNeck.Y + y
            LegLength = LINELENGTH(DartPoint, p4f)
            LinePt(DartPoint, p4f, LegLength, dAngle, p4f)

            pgf.X = gdpFMidChest.X + x
            pgf.Y = gdpFMidChest.Y + y
            LegLength = LINELENGTH(DartPoint, pgf)
            LinePt(DartPoint, pgf, LegLength, dAngle, pgf)

            p3f.X = p3f.X + CenterBicep
            p4f.X = p4f.X + CenterBicep
            pgf.X = pgf.X + (CenterBicep / 2)

            AddLineBP(p3f, p4f)
            ' This adds to the existing front neck total rather than resetting it, so the total
            ' includes whatever value was already stored there.
            gdFNeckLength = gdFNeckLength + LINELENGTH(p3f, p4f)
            AddArcBP(p4f, pgf, Cap6)
            '*********************************************


            'add length of 2 inch hem for mitred sleeve
            p1f.X = p1f.X + CenterBicep
            p1b.X = p1b.X + CenterBicep
            'adjust for center separate
            LegLength = (Math.Abs(p1f.X - p1b.X)) / 2
            pgc.X = p1f.X - LegLength
            pgc.Y = p1f.Y

            LocateMid(p3f, pgc, dpP3)
            ' p3b is re-placed from pgc at the same distance as pgc–p3f, so both halves of the
            ' center seam start with equal legs before their midpoints dpP3 and dpP4 are taken.
            LegLength = LINELENGTH(pgc, p3f)
            Locate(pgc, p3b, LegLength, p3b)
            LocateMid(p3b, pgc, dpP4)
            AddLineBP(p3f, dpP3)

            ' The center point drops 2 below the shoulder line, and the front and back top curves
            ' end there with a 0.25 bulge.
            pgc.Y = p1f.Y - 2
            dpP1.X = pgc.X
            dpP1.Y = pgc.Y + 0.25
            AddArcBP(dpP3, dpP1, pgc)

            ' The elbow points get the same centering shift as the neck points before either style
            ' branch uses them.
            FElbowPt.X = FElbowPt.X + CenterBicep
            BElbowPt.X = BElbowPt.X + CenterBicep

            ' Straight draws a vertical seam, and Curved bows 0.25 to a wrist half the hem
            ' circumference from pgc. Flared breaks at the elbow depth and angles out by the
            ' flare, and any other value runs straight to the wrist.
            Select Case udtStyleText.SleeveSeam
                Case "Straight"
                    FWristPt.X = FUarmPt.X
                    FWristPt.Y = FUarmPt.Y - udtSetting.SleeveLength
                    AddLineBP(FUarmPt, FWristPt)

                    dpP0.X = pgc.X
                    dpP0.Y = FWristPt.Y
                    DrawMarkings(FWristPt, dpP0)
                Case "Curved"
                    FWristPt.X = pgc.X + (udtSetting.SleeveHemCir / 2)
                    FWristPt.Y = FUarmPt.Y - udtSetting.SleeveLength
                    dpP1.X = FWristPt.X
                    dpP1.Y = FWristPt.Y + 0.25
                    AddArcBP(FUarmPt, dpP1, FWristPt)

                    dpP0.X = pgc.X
                    dpP0.Y = FWristPt.Y
                    DrawMarkings(FWristPt, dpP0)

                Case "Flared"
                    FElbowPt.Y = FUarmPt.Y - udtSetting.SleeveElbowDepth
                    AddLineBP(FUarmPt, FElbowPt)

                    Dim Incairy As Double = 0

                    'add 1.5" for hemline to get angle (because wrist line is not square to arle line on sleeve)
                    dpP0.X = 0
                    dpP0.Y = 2
                    dpP1.X = 0
                    dpP1.Y = SlvLength
                    ' The flare setting becomes an angle through INCHtoRAD against the vertical
                    ' from y = 2 to the top center. dAngle keeps this value for the back Flared
                    ' branch.
                    dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)
                    dpP1.X = FElbowPt.X
                    dpP1.Y = 0
                    Incairy = LINELENGTH(FElbowPt, dpP1)
                    ' FWristPt is taken from the elbow toward the point straight below it on y =
                    ' 0, at that full drop, turned by the flare angle.
                    LinePt(FElbowPt, dpP1, Incairy, dAngle, FWristPt)
                    AddLineBP(FElbowPt, FWristPt)
                    dpP2.X = pgc.X
                    dpP2.Y = FWristPt.Y - 0.25
                    dpP1.X = pgc.X + 0.25
                    dpP1.Y = FWristPt.Y - 0.25
                    AddArcBP(FWristPt, dpP1, dpP2)

                    dpP0.X = pgc.X
                    dpP0.Y = FWristPt.Y

                    dpP1.X = pgc.X
                    dpP1.Y = FWristPt.Y - 0.25
                    AddLineBP(dpP0, dpP1)


                Case Else
                    FWristPt.X = pgc.X + (udtSetting.SleeveHemCir / 2)
                    FWristPt.Y = FUarmPt.Y - udtSetting.SleeveLength

                    'move wrist point to "perp" to reflect length of sleeve
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)

                    AddLineBP(FUarmPt, FWristPt)
                    dpP0.X = pgc.X
                    dpP0.Y = FWristPt.Y
                    DrawMarkings(FWristPt, dpP0)
            End Select

            dpP0.X = pgc.X
            dpP0.Y = FWristPt.Y
            ' The center seam runs from pgc straight down to wrist height. The bias grainline sits
            ' 4 to the front of it, from 6 to 10 below the top.
            AddLineBP(pgc, dpP0)
            dpP0.X = pgc.X + 4
            dpP0.Y = SlvLength - 6
            dpP1.X = pgc.X + 4
            dpP1.Y = SlvLength - 10
            DrawBiasGrainline(dpP0, dpP1, gd45Angle)

            ' Hem and seam allowance are drawn only for numeric seam styles 1 to 3 with a positive
            ' SeamAll. P3 and P4 are offset SeamAll from the underarm and wrist ends, and P5 is
            ' set SleeveHemWidth from P4.
            Select Case udtStyle.SleeveSeam
                Case 1, 2, 3
                    If udtSetting.SeamAll > 0 Then
                        Locate(FUarmPt, FWristPt, udtSetting.SeamAll, P3)
                        Locate(FWristPt, FUarmPt, udtSetting.SeamAll, P4)
                        LinePt(FUarmPt, P3, udtSetting.SeamAll, gdRAngle, P3)
                        LinePt(FWristPt, P4, udtSetting.SeamAll, -gdRAngle, P4)
                        Locate(P4, P3, udtSetting.SleeveHemWidth, P5)
                        dpP1.X = P4.X + udtSetting.SleeveHemWidth
                        dpP1.Y = P4.Y
                        ' DartAngle is the angle at P4 between the horizontal and P5. P5 is turned
                        ' by minus twice that angle, then re-placed at the hem width from P4
                        ' before the hem lines are drawn.
                        DartAngle = CalcAngle(P4, dpP1, P5)
                        LinePt(P4, P5, udtSetting.SleeveHemWidth, -(DartAngle * 2), P5)
                        Locate(P4, P5, udtSetting.SleeveHemWidth, P5)
                        DrawHemline(P4, P5)
                        P2.X = pgc.X - udtSetting.SeamAll
                        P2.Y = P5.Y
                        DrawHemline(P2, P5)
                        dpP0.X = pgc.X - udtSetting.SeamAll
                        dpP0.Y = FWristPt.Y
                        DrawHemline(P2, dpP0)
                    End If
            End Select
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' The back takes the front's final underarm and wrist heights, so both seams end
            ' level. This must follow the front style branch that sets FWristPt.
            BUArmPt.Y = FUarmPt.Y
            BWristPt.Y = FWristPt.Y

            FilledCircleMarking(Cap2)
            AddArcBP(BUArmPt, Cap1, Cap2)
            dpP1.X = pgc.X
            dpP1.Y = pgc.Y + 0.25

            ' The back center-seam top and neck line are drawn only now, because pgc and dpP4
            ' exist only after the front step.
            AddLineBP(p3b, dpP4)
            AddArcBP(dpP4, dpP1, pgc)

            AddLineBP(p3b, p4b)
            gdBNeckLength = gdBNeckLength + LINELENGTH(p3b, p4b)
            AddArcBP(p4b, pgb, Cap2)

            ' The back style branches mirror the front ones toward negative x.
            Select Case udtStyleText.SleeveSeam
                Case "Straight"
                    BWristPt.X = BUArmPt.X
                    AddLineBP(BUArmPt, BWristPt)
                    dpP0.X = pgc.X
                    dpP0.Y = BWristPt.Y

                    DrawMarkings(BWristPt, dpP0)

                Case "Curved"
                    BWristPt.X = pgc.X - (udtSetting.SleeveHemCir / 2)

                    dpP1.X = BWristPt.X
                    dpP1.Y = BWristPt.Y + 0.25
                    AddArcBP(BUArmPt, dpP1, BWristPt)
                    dpP0.X = pgc.X
                    dpP0.Y = BWristPt.Y
                    DrawMarkings(BWristPt, dpP0)
                Case "Flared"
                    BWristPt.X = pgc.X - (udtSetting.SleeveHemCir / 2)

                    BElbowPt.Y = FElbowPt.Y
                    AddLineBP(BUArmPt, BElbowPt)

                    'add 1.5" for hemline to get angle (because wrist line is not square to arle line on sleeve)
                    dpP1.X = BElbowPt.X
                    dpP1.Y = 0
                    LegLength = LINELENGTH(BElbowPt, dpP1)
                    ' This uses the dAngle left by the front Flared branch, negated, and the
                    ' BElbowPt.Y copied from the front elbow, so it depends on that front branch
                    ' having run first.
                    LinePt(BElbowPt, dpP1, LegLength, -dAngle, BWristPt)
                    AddLineBP(BElbowPt, BWristPt)
                    dpP2.X = pgc.X
                    dpP2.Y = BWristPt.Y - 0.25
                    dpP1.X = pgc.X - 0.25
                    dpP1.Y = BWristPt.Y - 0.25
                    AddArcBP(BWristPt, dpP1, dpP2)

                    dpP0.X = pgc.X
                    dpP0.Y = BWristPt.Y

                    dpP1.X = pgc.X
                    dpP1.Y = BWristPt.Y - 0.25
                    AddLineBP(dpP0, dpP1)

                Case Else
                    BWristPt.X = pgc.X - (udtSetting.SleeveHemCir / 2)
                    AddLineBP(BUArmPt, BWristPt)
                    dpP0.X = pgc.X
                    dpP0.Y = BWristPt.Y

                    DrawMarkings(BWristPt, dpP0)
            End Select

            dpP0.X = pgc.X
            dpP0.Y = BWristPt.Y
            AddLineBP(pgc, dpP0)


            dpP0.X = pgc.X - 4
            dpP0.Y = SlvLength - 6
            dpP1.X = pgc.X - 4
            dpP1.Y = SlvLength - 10
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            ' The back hem mirrors the front with the right-angle turns reversed. Its last
            ' center-side line ends at FWristPt.Y, which equals BWristPt.Y after the earlier copy.
            Select Case udtStyle.SleeveSeam
                Case 1, 2, 3
                    If udtSetting.SeamAll > 0 Then
                        Locate(BUArmPt, BWristPt, udtSetting.SeamAll, P0)
                        Locate(BWristPt, BUArmPt, udtSetting.SeamAll, P1)
                        LinePt(BUArmPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
                        LinePt(BWristPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                        Locate(P1, P0, udtSetting.SleeveHemWidth, P2)

                        dpP1.X = P1.X - udtSetting.SleeveHemWidth
                        dpP1.Y = P1.Y
                        DartAngle = CalcAngle(P1, dpP1, P2)
                        LinePt(P1, P2, udtSetting.SleeveHemWidth, -(DartAngle * 2), P2)
                        Locate(P1, P2, udtSetting.SleeveHemWidth, P2)
                        DrawHemline(P1, P2)
                        P3.X = pgc.X + udtSetting.SeamAll
                        P3.Y = P2.Y
                        DrawHemlineSeam(P2, P3)
                        dpP0.X = pgc.X + udtSetting.SeamAll
                        dpP0.Y = FWristPt.Y
                        DrawHemlineSeam(P3, dpP0)
                    End If
            End Select

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' The bicep width is measured between the two underarm points after both turns, not
            ' taken from Bicep.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            ' Each label is placed from its shoulder point, 3 left for the back and 1 right for
            ' the front, both 5 below.
            dpP0.X = p1b.X - 3
            dpP0.Y = p1b.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
            DrawText(dpP0, 119)

            dpP0.X = p1f.X + 1
            dpP0.Y = p1f.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"
            DrawText(dpP0, 120)

            ' Seam outlines are added per layer only when a seam allowance is set. SeparatePieces
            ' then gets layer 120 with an offset of (5, 0).
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            dpP0.X = 5
            dpP0.Y = 0
            SeparatePieces(120, dpP0)

            ' The cap difference values are reset, and SlvLength is stored as the sleeve's
            ' vertical offset.
            gdCapDiff = 0
            gdBCapDiff = 0
            gdSleeveSloperYOffset = SlvLength

        Catch ex As Exception
            ' Any exception goes to GeneralError with this method's name and is not rethrown here.
            ' Nothing in this method removes the shapes already drawn.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


End Module
