' Drafts a coat sleeve as two flat pattern pieces, back on layer 119 and front on layer 120, from
' body measurements and style settings held in module-level state. The routine first derives the
' cap height, bicep widths, elbow and wrist widths, then builds shared cap points and a shared
' wrist. It draws the back piece first, including its cap, seam, fold line, hem and cuff slash
' marks, and then the front piece. The front reuses back results, Cap0.Y and Cap3.Y, so the back
' must be built first. Cap lengths and the finished wrist are stored in globals, and seam
' allowances, the cap difference and the piece separation follow last.
Partial Module modSleeves


    Friend Sub CoatSleeve()

        Try
            gbShirtSleeve = False

            'Set up base sleeve lengths needed for patterns
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase

            'Caculate from the Armhole to the elbow
            Select Case udtStyle.ArmholeType
                ' A higher armhole takes a larger fraction of the average cap line as cap height.
                ' An ArmholeType outside 1 to 3 leaves CapHeight holding its earlier value.
                Case 1
                    ' high armhole
                    CapHeight = 0.7 - gdCapIncrement

                Case 2
                    ' regular armhole
                    CapHeight = 0.5 - gdCapIncrement

                Case 3
                    ' low armhole
                    CapHeight = 0.3 - gdCapIncrement

            End Select

            ' With the numbers above, CapHeight 0.5 and zero increment and cap-height setting, Cap
            ' = (10.5 + 9.5) / 2 * 0.5 = 5.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each cap line is treated as a hypotenuse with Cap as the height, so the width is the
            ' remaining side: sqrt(10.5^2 - 5^2) ≈ 9.233 back and sqrt(9.5^2 - 5^2) ≈ 8.078 front,
            ' Bicep ≈ 17.311. If Cap exceeds a cap line, Math.Sqrt returns NaN rather than
            ' throwing.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep

            ' Elbow is capped just under the measured bicep when the drafted bicep is wider,
            ' otherwise it is a quarter under the drafted bicep.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' In this frame the underarm sits at y = SleeveLength and the wrist at y = 0, because
            ' every wrist point is the underarm Y minus SleeveLength. The cap top is at SlvLength,
            ' Cap plus shoulder height above the underarm.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength

            ' This is the offset of the bicep midpoint from x = 0, with the back extending to
            ' -BBicep and the front to +FBicep. For 9.233 and 8.078 it gives -(9.233 - 8.656) ≈
            ' -0.578.
            CenterBicep = -(BBicep - (Bicep / 2))

            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' This is the default half wrist, and the SleeveSeam cases below may replace it. The
            ' hem circumference is used only when the bicep is wider, so the wrist never flares
            ' past the bicep.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            'Construct Backsleeve
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            ' Cap2 is taken from the intersection of the line from half-back-bicep toward the
            ' elbow with the same underarm-to-cap line, then re-located a quarter relative to PtA.
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -(1 / 4), Cap2)

            ' Cap3 runs the opposite way along that line, Bicep/8 down from the cap-top end.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)



            'Construct Front Sleeve
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)


            'Measure an Angle for Dart to Keep Equal outside parallel lines      
            dpP1.X = 0
            dpP1.Y = Cap1.Y
            dAngle = INCHtoRAD(Cap1, dpP1, 1.5)

            ' The underarm points are the outer ends of the bicep line, and the sleeve seams start
            ' there.
            BUArmPt.X = -(BBicep)
            BUArmPt.Y = UArmLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            '------Construct the Wrist Points
            Select Case udtStyle.SleeveSeam

                ' The wrist is centred on the bicep midpoint for the elbow seam, dropped straight
                ' down from each underarm for the bicep seam, and centred on x = 0 for the wrist
                ' seam. All wrist points share y = 0.
                Case 1 'Elbow


                    '<<<<<<<<---------- BACK SLEEVE WRIST PT ---------->>>>>>>>>
                    CenterBicep = -(BBicep - (Bicep / 2))
                    ' Cuff-specific wrist widths apply only when the bicep is wider than the hem.
                    ' A placket other than Tailored or Bias Bound adds 1 to the cuff length, e.g.
                    ' a cuff of 9 gives a half wrist of 5 instead of 4.5.
                    If Bicep > udtSetting.SleeveHemCir Then
                        If udtStyle.SleeveCuff > 0 Then
                            Select Case udtStyle.SleeveCuff
                                Case 2
                                    dHalfWrist = udtSetting.SleeveCuffLength / 2
                                Case 1, 4, 12, 13, 14, 19
                                    'Added slit to cuff
                                    Select Case udtStyleText.SleevePlacket
                                        Case "Tailored", "Bias Bound"
                                            dHalfWrist = udtSetting.SleeveCuffLength / 2
                                        Case Else
                                            dHalfWrist = (udtSetting.SleeveCuffLength + 1) / 2
                                    End Select
                                Case 17
                                    dHalfWrist = (udtSetting.SleeveHemCir + 1) / 2
                                Case Else
                                    dHalfWrist = udtSetting.SleeveHemCir / 2
                            End Select
                        Else
                            dHalfWrist = udtSetting.SleeveHemCir / 2
                        End If
                    Else
                        dHalfWrist = Bicep / 2
                    End If

                    ' With CenterBicep -0.578 and half wrist 6, the back wrist falls at x ≈ -6.578
                    ' and the front wrist at x ≈ 5.422.
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                Case 2 'Bicep
                    'Calculate the wrist from the shoulder Point
                    BWristPt.X = BUArmPt.X
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = FUarmPt.X
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                Case 3 'Wrist
                    If Bicep > udtSetting.SleeveHemCir Then
                        If udtStyle.SleeveCuff > 0 Then
                            Select Case udtStyle.SleeveCuff
                                Case 2
                                    dHalfWrist = udtSetting.SleeveCuffLength / 2
                                Case 1, 4, 12, 13, 14, 19
                                    'Added slit to cuff
                                    Select Case udtStyleText.SleevePlacket
                                        Case "Tailored", "Bias Bound"
                                            dHalfWrist = udtSetting.SleeveCuffLength / 2
                                        Case Else
                                            dHalfWrist = (udtSetting.SleeveCuffLength + 1) / 2
                                    End Select
                                Case 17
                                    dHalfWrist = (udtSetting.SleeveHemCir + 1) / 2
                                Case Else
                                    dHalfWrist = udtSetting.SleeveHemCir / 2
                            End Select
                        Else
                            dHalfWrist = udtSetting.SleeveHemCir / 2
                        End If
                    Else
                        dHalfWrist = Bicep / 2
                    End If
                    BWristPt.X = -(dHalfWrist)
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = dHalfWrist
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            End Select

            'Display Back Sleeve
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            Select Case udtStyle.ArmholeType

                ' Armhole types 1 and 2 build the cap as arc, line and arc with a dart rotation.
                ' Type 3 draws one arc from the underarm to the cap top.
                Case 1, 2

                    'The Cap length is equal to the armhole length so dont need try
                    'to keep the parallel lines equal only put the dart in for shaping

                    LegLength = LINELENGTH(Cap1, Cap3)
                    LinePt(Cap1, Cap3, LegLength, dAngle, Cap3)

                    'Add arc from shoulder armhole
                    dpP1.X = BUArmPt.X + (1 / 4)
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)

                    'Locate an Easepoint at 1.5"
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)

                    'Locate the Cap Point from the armhole

                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)

                    'Add cap to the right of the center fold line
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap1, dpP0)
                    LinePt(Cap1, dpP0, LegLength, dAngle, Cap0)

                    dpP0.X = -(1 / 4)
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap1, dpP0)
                    LinePt(Cap1, dpP0, LegLength, dAngle, P1)
                    AddArcBP(Cap3, P1, Cap0)
                    BCap3 = LENGTHOFARC(Cap0, P1, Cap3)
                    ' The back cap length is the sum of the underarm arc, the straight segment and
                    ' the top arc.
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = Cap0.X
                    dpP0.Y = Cap0.Y - (1 / 4)
                    DrawMarkings(Cap0, dpP0)

                ' Type 3 has no straight segment, so the whole back cap length is one arc length.
                Case 3
                    'Add arc from shoulder armhole
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap1, dpP0)
                    LinePt(Cap1, dpP0, LegLength, dAngle, Cap0)

                    dpP0.X = -(1 / 4)
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap1, dpP0)
                    LinePt(Cap1, dpP0, LegLength, dAngle, P1)
                    ' The small lift of the middle point adds curvature to the single arc.
                    P1.Y = P1.Y + 0.05
                    AddArcBP(BUArmPt, P1, Cap0)
                    gdBCapLength = LENGTHOFARC(Cap0, P1, BUArmPt)

                    dpP0.X = Cap0.X
                    dpP0.Y = Cap0.Y - (1 / 4)
                    DrawMarkings(Cap0, dpP0)

            End Select


            'Construct the Sleeve Seam
            Select Case udtStyle.SleeveSeam

                ' The elbow and bicep seams are straight, and the wrist seam is an arc whose
                ' middle point is a quarter above the wrist.
                Case 1, 2

                    AddLineBP(BUArmPt, BWristPt)

                Case 3
                    dpP1.X = BWristPt.X
                    dpP1.Y = BWristPt.Y + (1 / 4)
                    AddArcBP(BUArmPt, dpP1, BWristPt)

            End Select

            'Add line up to the fold-line
            dpP0.X = 0
            ' The fold line runs up x = 0 from the wrist to Cap3's height and then arcs over to
            ' Cap0. The front uses the same Cap3.Y, so both fold lines end at one height.
            dpP0.Y = BWristPt.Y
            dpP1.X = 0
            dpP1.Y = Cap3.Y
            AddLineBP(dpP0, dpP1)
            CircleMarking(dpP1)
            dpP1.X = 0
            dpP1.Y = Cap3.Y + (1 / 4)
            dpP2.X = 0
            dpP2.Y = Cap3.Y
            AddArcBP(Cap0, dpP1, dpP2)

            'Add Wristpoint to the Foldline
            dpP0.X = -(dHalfWrist)
            dpP0.Y = BWristPt.Y
            dpP1.X = 0
            dpP1.Y = BWristPt.Y

            ' A hem is drawn only without a cuff and for elbow or wrist seams. The bicep seam or
            ' any cuff closes the wrist with a plain line.
            If udtStyle.SleeveCuff = 0 Then
                Select Case udtStyle.SleeveSeam
                    Case 1, 3
                        DrawHemline(BWristPt, dpP1)

                        'Add Seam Allowance to the Hem
                        If udtSetting.SeamAll > 0 Then
                            ' The seam is offset outward by SeamAll, and P0 is placed
                            ' SleeveHemWidth up that offset seam from the offset wrist.
                            dpP0.X = BUArmPt.X - udtSetting.SeamAll
                            dpP0.Y = BUArmPt.Y
                            dpP1.X = BWristPt.X - udtSetting.SeamAll
                            dpP1.Y = BWristPt.Y

                            Locate(dpP1, dpP0, udtSetting.SleeveHemWidth, P0)

                            dpP0.X = dpP1.X - 1
                            dpP0.Y = BWristPt.Y
                            ' The angle between a horizontal reference one unit outward and the
                            ' offset seam is doubled and passed negated to LinePt, so P0 is
                            ' recomputed at SleeveHemWidth from that reference for the turned-up
                            ' hem edge.
                            DartAngle = CalcAngle(dpP0, dpP1, P0)
                            LinePt(dpP0, P0, udtSetting.SleeveHemWidth, -(DartAngle * 2), P0)

                            dpP0.X = BWristPt.X - udtSetting.SeamAll
                            dpP0.Y = BWristPt.Y
                            DrawHemlineSeam(dpP0, P0)
                            ' The hem seam continues from P0 across to x = SeamAll, past the fold,
                            ' and a vertical at that x closes it down to the wrist.
                            dpP1.X = udtSetting.SeamAll
                            dpP1.Y = P0.Y
                            DrawHemlineSeam(P0, dpP1)
                            dpP0.X = udtSetting.SeamAll
                            dpP0.Y = BWristPt.Y
                            dpP1.X = udtSetting.SeamAll
                            dpP1.Y = P0.Y
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                    Case 2
                        AddLineBP(BWristPt, dpP1)

                End Select
            Else
                AddLineBP(BWristPt, dpP1)
            End If



            'Keep the Wrist lengths equal on each side
            'Construct Dart bottom
            Dim ptFront As Point2d = Nothing
            Dim ptBack As Point2d = Nothing
            ' gdFinWrist is measured between the wrist points from the first SleeveSeam select.
            ' The front later recomputes the same values.
            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
            Select Case udtStyle.SleeveCuff
                Case 1, 2, 4, 12, 13, 14, 17, 19

                    Dim DartWidth As Double
                    Select Case udtStyleText.SleevePlacket
                        Case "Tailored"
                            ' Tailored plackets get a single vertical slash 4.5 long, starting a
                            ' quarter of the wrist less a half from the back wrist point, e.g. 12
                            ' wide gives 2.5.
                            DartWidth = 9 / 2
                            Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)

                            dpP1.X = ptFront.X
                            dpP1.Y = ptFront.Y + DartWidth

                            DrawDartLeg(ptFront, dpP1)

                            dpP0.X = ptFront.X
                            dpP0.Y = 2.5
                            ' gsPieceName is shared state read by the text routine, so it must be
                            ' set before each text call.
                            gsPieceName = "Slash Line"
                            DrawTextToAngle(dpP0, gdRAngle)
                        Case "Bias Bound"
                            ' The Bias Bound and cuff-2 layout draws three legs from ptFront, the
                            ' centre and ptBack, a quarter apart. They meet 3 above the wrist at
                            ' ptFront.X + 1/8, halfway between the two points because the wrist is
                            ' horizontal.
                            Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)
                            Locate(ptFront, FWristPt, 1 / 4, ptBack)
                            dpP1.X = ptFront.X + 1 / 8
                            dpP1.Y = FWristPt.Y + 3
                            DrawDartLeg(ptFront, dpP1)
                            dpP0.X = ptFront.X + 1 / 8
                            dpP0.Y = ptFront.Y
                            dpP1.X = ptFront.X + 1 / 8
                            dpP1.Y = FWristPt.Y + 3
                            DrawDartLeg(dpP0, dpP1)
                            dpP1.X = ptFront.X + 1 / 8
                            dpP1.Y = FWristPt.Y + 3
                            DrawDartLeg(ptBack, dpP1)
                        Case Else
                            Select Case udtStyle.SleeveCuff
                                Case 2
                                    Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)
                                    Locate(ptFront, FWristPt, 1 / 4, ptBack)
                                    dpP1.X = ptFront.X + 1 / 8
                                    dpP1.Y = FWristPt.Y + 3
                                    DrawDartLeg(ptFront, dpP1)
                                    dpP0.X = ptFront.X + 1 / 8
                                    dpP0.Y = ptFront.Y
                                    dpP1.X = ptFront.X + 1 / 8
                                    dpP1.Y = FWristPt.Y + 3
                                    DrawDartLeg(dpP0, dpP1)
                                    dpP1.X = ptFront.X + 1 / 8
                                    dpP1.Y = FWristPt.Y + 3
                                    DrawDartLeg(ptBack, dpP1)
                                ' Without a centre dart, two circle marks one apart show the
                                ' opening.
                                Case Else
                                    'No Dart down the center
                                    Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)
                                    Locate(ptFront, FWristPt, 1, ptBack)
                                    CircleMarking(ptFront)
                                    CircleMarking(ptBack)
                            End Select
                    End Select
            End Select

            'Grain line to the wrist
            dpP0.X = -(BBicep / 2.5)
            ' The back grainline runs at x = -BBicep/2.5, from 1 above the wrist to 4 below the
            ' cap top.
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -(BBicep / 2.5)
            dpP1.Y = SlvLength - 4
            DrawGrainline(dpP0, dpP1)


            'Display Front Sleeve
            gActiveCAD.SetLayer(-1, 120)
            ' The front piece is drawn on layer 120. Cap points from the back construction are
            ' still in scope and are reused.
            gActiveCAD.SetColor(-1, colUSleeve)

            ' The front angle is measured the same way as the back but at Cap4, and it is applied
            ' negated because the front lies on the positive x side.
            dpP1.X = 0
            dpP1.Y = Cap4.Y
            dAngle = INCHtoRAD(Cap4, dpP1, 1.5)

            LegLength = LINELENGTH(Cap4, Cap5)
            LinePt(Cap4, Cap5, LegLength, -dAngle, Cap5)

            Select Case udtStyle.ArmholeType

                Case 1, 2

                    'Add lines down to Sleeve Cap
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P0)
                    ' P0's height is forced to the back Cap0 height so both cap tops meet at the
                    ' same level on the fold.
                    P0.Y = Cap0.Y

                    dpP0.X = (1 / 4)
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P1)
                    AddArcBP(Cap5, P1, P0)

                    ' FCap1 through FCap3 sum to the front cap length, in order top arc, straight
                    ' segment and underarm arc, mirroring the back.
                    FCap1 = LENGTHOFARC(P0, P1, Cap5)

                    'Locate the Cap1 from the armhole
                    dpP0.X = P0.X
                    dpP0.Y = P0.Y - (1 / 4)
                    DrawMarkings(P0, dpP0)

                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)


                    'Get the Armhole Sleeve Cap Arc Length
                    dpP1.X = FUarmPt.X - (1 / 4)
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

                    gdFCapLength = FCap1 + FCap2 + FCap3

                    EaseCircleMarking(Cap4)

                    ' The front notch uses the same arc-plus-line rule as the back but with
                    ' gdFArmBot and a rectangle marking.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)

                Case 3

                    'Add lines down to Sleeve Cap
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P0)
                    P0.Y = Cap0.Y

                    dpP0.X = 1 / 4
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P1)
                    ' The front single arc's middle point is lifted 0.15, more than the back's
                    ' 0.05.
                    P1.Y = P1.Y + 0.15
                    AddArcBP(FUarmPt, P1, P0)

                    'Get the Armhole Sleeve Arc Length
                    gdFCapLength = LENGTHOFARC(FUarmPt, P1, P0)

                    'Locate the Cap1 from the armhole
                    dpP0.X = P0.X
                    dpP0.Y = P0.Y - (1 / 4)
                    DrawMarkings(P0, dpP0)

            End Select

            'Construct the Wrist Points
            Select Case udtStyle.SleeveSeam

                ' These repeat the earlier front wrist results using the same inputs, so the front
                ' seam ends where gdFinWrist was measured.
                Case 1 'Elbow
                    FWristPt.X = CenterBicep + dHalfWrist
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                Case 2  'Bicep
                    'Calculate the wrist from the shoulder Point
                    FWristPt.X = FUarmPt.X
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                Case 3  'Wrist
                    FWristPt.X = dHalfWrist
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            End Select

            'Construct the Sleeve Seam
            Select Case udtStyle.SleeveSeam

                Case 1, 2

                    'Add line from shoulder armhole
                    AddLineBP(FUarmPt, FWristPt)

                Case 3

                    'Add arc from shoulder armhole
                    dpP1.X = FWristPt.X
                    dpP1.Y = FWristPt.Y + (1 / 4)
                    AddArcBP(FUarmPt, dpP1, FWristPt)

            End Select

            'Add line from wrist to the fold-line
            dpP0.X = 0
            dpP0.Y = FWristPt.Y
            dpP1.X = 0
            ' Cap3 here is the back's Cap3, so the front fold line ends at the back's height.
            dpP1.Y = Cap3.Y
            AddLineBP(dpP0, dpP1)
            CircleMarking(dpP1)
            dpP1.X = 0
            dpP1.Y = Cap3.Y + (1 / 4)
            dpP2.X = 0
            dpP2.Y = Cap3.Y
            AddArcBP(P0, dpP1, dpP2)

            'Add Wristpoint to the Foldline
            dpP0.X = 0
            dpP0.Y = FWristPt.Y


            If udtStyle.SleeveCuff = 0 Then
                Select Case udtStyle.SleeveSeam
                    Case 1, 3
                        DrawHemline(dpP0, FWristPt)

                        'Add Seam Allowance to the Hem
                        If udtSetting.SeamAll > 0 Then
                            ' This mirrors the back hem allowance, with the offset added to the
                            ' front seam and the fold-side closing line at -SeamAll.
                            dpP0.X = FUarmPt.X + udtSetting.SeamAll
                            dpP0.Y = FUarmPt.Y
                            dpP1.X = FWristPt.X + udtSetting.SeamAll
                            dpP1.Y = FWristPt.Y

                            Locate(dpP1, dpP0, udtSetting.SleeveHemWidth, P1)

                            dpP0.X = dpP1.X + 1
                            dpP0.Y = FWristPt.Y
                            DartAngle = CalcAngle(dpP0, dpP1, P1)
                            LinePt(dpP0, P1, udtSetting.SleeveHemWidth, -(DartAngle * 2), P1)

                            dpP0.X = FWristPt.X + udtSetting.SeamAll
                            dpP0.Y = FWristPt.Y
                            DrawHemlineSeam(dpP0, P1)
                            dpP1.X = -udtSetting.SeamAll
                            dpP1.Y = P1.Y
                            DrawHemlineSeam(P1, dpP1)
                            dpP0.X = -udtSetting.SeamAll
                            dpP0.Y = FWristPt.Y
                            dpP1.X = -udtSetting.SeamAll
                            dpP1.Y = P1.Y
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                    Case 2
                        AddLineBP(dpP0, FWristPt)

                End Select
            Else
                AddLineBP(dpP0, FWristPt)
            End If


            'Draw Grainline on Front Sleeve
            dpP0.X = FBicep / 3
            ' The front grainline runs at x = FBicep/3 over the same span as the back grainline.
            dpP0.Y = SlvLength - 4
            dpP1.X = FBicep / 3
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            'Add Name labels to the front and back sleeves
            dpP0.X = FBicep / 3
            dpP0.Y = SlvLength - 3
            ' Each label sets gsPieceName first, and the layer number passed to DrawText matches
            ' its piece.
            gsPieceName = "Front Sleeve"
            DrawText(dpP0, 120)
            dpP0.X = -(BBicep / 3)
            dpP0.Y = SlvLength - 3
            gsPieceName = "Back Sleeve"
            DrawText(dpP0, 119)


            'Create Seam Allowances 
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            'Add Seam Allowance to the front sleeve
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            ' Runs after both outlines and any seam allowances from AddSeams are drawn, using the
            ' underarm points and the cap-top height, with the result written into CapDiff.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            'Separate the Pieces
            dpP0.X = 3
            ' The front layer is passed with an offset of 3 in x and 0 in y.
            dpP0.Y = 0
            SeparatePieces(120, dpP0)

        Catch ex As Exception
            ' Any exception is reported to GeneralError under this method's name and is not
            ' rethrown. Drawing calls already made are not undone here.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub


End Module
