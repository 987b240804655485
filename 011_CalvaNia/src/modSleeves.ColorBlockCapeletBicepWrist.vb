' Drafts sleeve pattern pieces onto the active CAD drawing from the caplines returned by
' GetSleeveCapline and the user's sleeve settings. ColorBlockSleeve derives cap height and front
' and back bicep widths, builds cap and leg points with Locate, FindInt and LinePt, then draws a
' back piece on layer 119 and a front piece on layer 120, adds markings, grain lines and labels,
' optionally seams, and finally separates them. CapeletSleeve draws a single half-circle piece
' sized from the shared armhole lengths. CalcBicep repeats only the cap and bicep arithmetic.
' GetWristPts places the wrist points by seam type and hem shape, reading the shared BBicep,
' Bicep, BUArmPt, FUarmPt and CenterBicep, so these must already hold the current sleeve's values
' before it runs.
Imports CalvaNia.modCalculations
Imports CalvaNia.modConstants
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modGlobals
Imports CalvaNia.modLayerConstants
Imports CalvaNia.modMarkings
Imports CalvaNia.modMath
Imports CalvaNia.modText
Imports CalvaNia.modStructures
Imports CalvaNia.modDesignLibrary

Partial Module modSleeves


    ''' <summary>
    ''' Coordinates put the cap top at X = 0 with the back half at negative X and the front at
    ''' positive X; Y rises from the wrist line (about 0) to the underarm (UArmLength) and the cap
    ''' top (SlvLength). Cap, the caplines and most points are shared fields, so later routines see
    ''' the values left here.
    ''' </summary>
    Friend Sub ColorBlockSleeve()
        'Used in V.1 & 2
        'Particular for Classic Set-In Sleeves

        Dim FrontWristPt As New Point2d
        Dim BackWristPt As New Point2d
        Dim TopCapFront As New Point2d

        Try

            'Draw Back Sleeve First
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the average capline scaled by CapHeight plus the user's extra height;
            ' e.g. BCapline 9, FCapline 8.5, CapHeight 0.6 and setting 0.25 give 8.75 × 0.6 + 0.25
            ' = 5.5.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            ' A cap of 4 or less marks the shared gbShirtSleeve flag; 5.5 from the example leaves
            ' it False.
            If Cap <= 4 Then
                gbShirtSleeve = True
            Else
                gbShirtSleeve = False
            End If

            ' Each half bicep is the horizontal leg of a right triangle with the capline as
            ' hypotenuse and Cap as height; e.g. sqrt(81 − 30.25) ≈ 7.12. A Cap longer than a
            ' capline gives a negative argument and NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' Elbow stays under the measured bicep; it only shapes PtB below.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            ' The elbow circumference is split evenly between back and front.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' SlvLength is the full height from wrist line to cap top, since the underarm sits
            ' SleeveLength above the wrist.
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength

            ' CenterBicep is the X of the bicep midpoint; with BBicep 7.12 and FBicep 6.5 it is
            ' (7.12 − 6.81) × −1 = −0.31.
            CenterBicep = (BBicep - (Bicep / 2)) * -1
            ' ShldElbow is the elbow's Y, SleeveElbowDepth below the underarm line.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' The half wrist never exceeds half the bicep, so the starting wrist is no wider than
            ' the bicep.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            'dpP0 = To Inside Cap Pt
            'dpP1 = To Top Cap Pt
            dpP0.X = (BBicep - (BBicep / 8)) * -1
            ' Cap1 is BBicep/8 from a point one eighth of the back bicep inside the underarm,
            ' along the line toward a point Bicep/8 behind the cap top.
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8) * -1
            dpP1.Y = SlvLength
            Distance = (BBicep / 8)
            Locate(dpP0, dpP1, Distance, Cap1)

            'Find pt B to pt C to determine FindInt Pt
            'Locates pt E from pt D after point has been found

            '3 Pt Arc Cap (pt a)
            PtA.X = (BBicep - (BBicep / 2)) * -1
            ' PtA to PtD feed FindInt for Cap2, which is then moved 0.25 relative to PtA.
            PtA.Y = UArmLength
            PtB.X = (Elbow / 4) * -1
            PtB.Y = ShldElbow
            PtC.X = (Bicep / 8) * -1
            PtC.Y = SlvLength
            PtD.X = (BBicep - (BBicep / 8)) * -1
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, 0.25 * -1, Cap2)

            '3 Pt Arc Cap (pt c)
            dpP0.X = (Bicep / 8) * -1
            ' Cap3 is Bicep/8 back from the top end of the same line used for Cap1, so Cap1 to
            ' Cap3 is the straight middle of the back cap.
            dpP0.Y = SlvLength
            dpP1.X = (BBicep - (BBicep / 8)) * -1
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)

            'UD THE DART PT
            dpP0.X = (FBicep / 2 + (FBicep / 4))
            ' The front cap line starts three quarters of the front bicep out; Cap4 and Cap5
            ' mirror Cap1 and Cap3 on it.
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = (FBicep / 4)

            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2 + (FBicep / 4))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap5)
            '-----------------------------------------------------------------

            '----------
            'Sleeve Arm Pts
            '----------

            BUArmPt.X = BBicep * -1
            ' Underarm, elbow and wrist points for both legs; the wrist Y comes out as UArmLength
            ' − SleeveLength, the wrist line.
            BUArmPt.Y = UArmLength

            BElbowPt.X = BElbow * -1
            BElbowPt.Y = ShldElbow

            BWristPt.X = dHalfWrist * -1
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = dHalfWrist
            FWristPt.Y = BWristPt.Y

            TopCap.X = 0
            TopCap.Y = SlvLength

            '10-2021
            'Adjust Sleeve Arc so it goes parallel to the underarm
            'and also to have a flatter bottom instead of pointy bottom
            TopCapFront.X = 0
            ' TopCapFront is the centre fold at elbow height; the guide wrist points start 4
            ' either side of centre and are then swung so each centre leg is ShldElbow long,
            ' tilting the centre lines outward.
            TopCapFront.Y = ShldElbow
            FrontWristPt.X = 4
            FrontWristPt.Y = BWristPt.Y

            Locate(TopCapFront, FrontWristPt, ShldElbow, FrontWristPt)
            Locate(FrontWristPt, TopCapFront, udtSetting.SleeveHemCir / 2, P0) 'ARC PT
            ' The hem edge is half the hem circumference long and is turned from the centre leg by
            ' gdRAngle, with opposite signs for front and back so the two hems run to opposite
            ' sides.
            LinePt(FrontWristPt, P0, udtSetting.SleeveHemCir / 2, -gdRAngle, FWristPt)

            ' LegLength is the front underarm seam through the elbow; both front leg ends are
            ' moved by LegLength − SleeveLength (e.g. 17.4 − 17 = 0.4) so the hem shifts equally
            ' at both edges.
            LegLength = LINELENGTH(FUarmPt, FElbowPt)
            LegLength = LegLength + LINELENGTH(FElbowPt, FWristPt)
            Locate(FrontWristPt, TopCapFront, (udtSetting.SleeveLength - LegLength) * -1, FrontWristPt)
            Locate(FWristPt, FElbowPt, (udtSetting.SleeveLength - LegLength) * -1, FWristPt)

            BackWristPt.X = -4
            BackWristPt.Y = BWristPt.Y

            ' The back repeats the front construction and reuses the front LegLength rather than
            ' measuring its own leg.
            Locate(TopCapFront, BackWristPt, ShldElbow, BackWristPt)
            Locate(BackWristPt, TopCapFront, udtSetting.SleeveHemCir / 2, P0) 'ARC PT
            LinePt(BackWristPt, P0, udtSetting.SleeveHemCir / 2, gdRAngle, BWristPt)

            Locate(BackWristPt, TopCapFront, (udtSetting.SleeveLength - LegLength) * -1, BackWristPt)
            Locate(BWristPt, BElbowPt, (udtSetting.SleeveLength - LegLength) * -1, BWristPt)

            '---------------------
            'ADD THE BICEPS (BACK)
            '---------------------

            gActiveCAD.SetLayer(-1, 119)
            ' Everything drawn until the next layer change belongs to layer 119, the number
            ' AddSeams and SeparatePieces use to find the back piece.
            gActiveCAD.SetColor(-1, colSleeve)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            ' The underarm curve arcs from BUArmPt through a point 0.25 inward to Cap1; each cap
            ' segment's length is kept for the total.
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            ' Ease mark sits 1.5 along the straight cap; the filled circle is placed so its
            ' distance from the underarm along the cap equals gdBArmBot, assuming gdBArmBot
            ' exceeds BCap1.
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            Locate(Cap1, Cap3, (gdBArmBot - BCap1), P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            ' gdBCapLength is the whole back cap length (underarm arc, straight and top arc),
            ' shared for matching against the armhole.
            gdBCapLength = BCap1 + BCap2 + BCap3

            '-----------------------------------------------------------------------

            Locate(BElbowPt, BUArmPt, 1, P0)
            Locate(BElbowPt, BUArmPt, 0.75, P2)
            AddLineBP(BUArmPt, P0)

            Locate(BElbowPt, BWristPt, 1, P1)
            AddLineBP(P1, BWristPt)
            AddArcBP(P0, P2, P1)

            ' The centre leg gets the same corner rounding at TopCapFront.
            Locate(TopCapFront, TopCap, 1, P0) 'ARC PT
            Locate(TopCapFront, TopCap, 0.75, P2) 'ARC PT2
            AddLineBP(TopCap, P0)

            Locate(TopCapFront, BackWristPt, 1, P1) 'ARC PT
            AddLineBP(P1, BackWristPt)
            AddArcBP(P0, P2, P1)

            AddLineBP(BackWristPt, BWristPt)
            '--------------------------------------------------------------------
            dpP0.X = -1
            ' Grain line runs 1 left of centre, from 1 above the elbow to 2 below the cap top.
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = -1
            dpP1.Y = SlvLength - 2
            DrawGrainLine(dpP0, dpP1)

            'FRONT SLV
            gActiveCAD.SetLayer(-1, 120)
            ' The front piece goes on layer 120 with its own colour so it can be seamed
            ' separately.
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            ' The front cap is drawn top-down: arc from the cap top to Cap5, straight to Cap4,
            ' then arc to FUarmPt through a point 0.25 inside it.
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3

            '-----------------------------------------------------------------------
            EaseCircleMarking(Cap4)

            ' Underarm and centre corners of the front are rounded exactly as on the back.
            Locate(FElbowPt, FUarmPt, 1, P0)
            Locate(FElbowPt, FUarmPt, 0.75, P2)
            AddLineBP(FUarmPt, P0)

            Locate(FElbowPt, FWristPt, 1, P1)
            AddLineBP(P1, FWristPt)
            AddArcBP(P0, P2, P1)

            Locate(TopCapFront, TopCap, 1, P0) 'ARC PT
            Locate(TopCapFront, TopCap, 0.75, P2) 'ARC PT2
            AddLineBP(TopCap, P0)

            Locate(TopCapFront, FrontWristPt, 1, P1) 'ARC PT
            AddLineBP(P1, FrontWristPt)
            AddArcBP(P0, P2, P1)

            AddLineBP(FrontWristPt, FWristPt)
            '-----------------------------------------
            dpP0.X = 1
            ' Front grain line mirrors the back one at X = 1.
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainLine(dpP0, dpP1)

            dpP0.X = 1
            dpP0.Y = SlvLength - 3

            ' DrawText reads the shared gsPieceName, so the name must be set before each call.
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)

            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            ' Seam allowances are added to each layer only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If


            dpP0.X = 3 * -1
            dpP0.Y = 0
            ' Layer 119 is passed with the point (−3, 0) because the two pieces share the centre
            ' line X = 0 and overlap until separated.
            SeparatePieces(119, dpP0)

            'Used in Sleeve NOtes
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

        Catch ex As Exception
            ' Errors are reported with the method name and not rethrown, so pieces drawn before
            ' the failure stay on the drawing.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' The capelet is a half circle whose diameter is the combined front and back armhole lengths;
    ''' e.g. 9 + 9.5 = 18.5 gives an arc peaking at (9.25, 9.25). It has no error handler.
    ''' </summary>
    Friend Sub CapeletSleeve()
        'Capelet

        Dim Width As Double

        Width = gdFArmLength + gdBArmLength

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        dpP0.X = Width
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The notch sits gdBArmLength from the right end, leaving the front armhole length to its
        ' left, and rises 0.25.
        Locate(dpP0, dpP1, gdBArmLength, P0)
        P1.X = P0.X
        P1.Y = P0.Y + 0.25
        DrawNotch(P0, P1)

        dpP0.X = Width
        dpP0.Y = 0
        dpP1.X = Width / 2
        dpP1.Y = Width / 2
        dpP2.X = 0
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '---------------------------------------
        FilledCircleMarking(dpP2)
        ' A filled circle marks the left end and a filled rectangle the right, distinguishing the
        ' two ends.
        FilledRectangleMarking(dpP0)
        '---------------------------------------

        'Label it
        dpP0.X = Width / 2
        dpP0.Y = 1
        ' The label comes from the style text, e.g. a style named Capelet gives "Capelet Sleeve".
        gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
        DrawText(dpP0, 119)

        If udtSetting.SeamAll > 0 Then
            AddSeams(119, colSleeve, True)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same cap and bicep formulas as ColorBlockSleeve but keeps the caplines and Cap
    ''' local, returning only the three widths by reference; gbShirtSleeve is still updated.
    ''' </summary>
    Friend Sub CalcBicep(ByRef Bicep As Double, ByRef BBicep As Double, ByRef FBicep As Double)
        Dim FCapline As Double = 0
        Dim BCapline As Double = 0
        Dim Cap As Double = 0
        Dim CapHeight As Double = 0


        GetSleeveCapline(FCapline, BCapline, CapHeight)


        Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

        If Cap <= 4 Then
            gbShirtSleeve = True
        Else
            gbShirtSleeve = False
        End If

        FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
        BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
        Bicep = BBicep + FBicep
    End Sub

    ''' <summary>
    ''' Runs two passes: the first sets dHalfWrist, and for seam types 2 and 6 the wrist points; the
    ''' second places the points by hem shape for seam types 1 and 3 only. XOffset shifts only the
    ''' front wrist X, and seam types not listed leave the outputs unchanged.
    ''' </summary>
    Friend Sub GetWristPts(ByVal SlvLength As Double,
                           ByVal XOffset As Double,
                           ByRef BWristPt As Point2d,
                           ByRef FWristPt As Point2d,
                           ByRef dHalfWrist As Double)

        'Front and Back Arm Pts
        Select Case udtStyle.SleeveSeam
            'To accommodate Vent with Facing
            Case 1, 3
                ' For seam types 1 and 3 a bicep wider than the hem uses half the cuff length for
                ' cuff styles 1, 2, 4, 12, 13, 14, 17 and 19, and half the hem otherwise; a
                ' narrower bicep uses half the bicep.
                CenterBicep = (BBicep - (Bicep / 2)) * -1

                If Bicep > udtSetting.SleeveHemCir Then
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveCuff
                            Case 2
                                dHalfWrist = udtSetting.SleeveCuffLength / 2
                            Case 1, 4, 12, 13, 14, 19
                                If udtStyleText.SleevePlacket = "Tailored" Or udtStyleText.SleevePlacket = "Bias Bound" Then
                                    dHalfWrist = udtSetting.SleeveCuffLength / 2
                                Else
                                    dHalfWrist = udtSetting.SleeveCuffLength / 2
                                End If
                            Case 17
                                dHalfWrist = udtSetting.SleeveCuffLength / 2
                            Case Else
                                dHalfWrist = udtSetting.SleeveHemCir / 2
                        End Select
                    Else
                        dHalfWrist = udtSetting.SleeveHemCir / 2
                    End If

                Else
                    dHalfWrist = Bicep / 2
                End If

            Case 2
                ' Seam type 2 drops each wrist straight below its underarm point.
                BWristPt.X = BUArmPt.X
                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                FWristPt.X = FUarmPt.X
                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Case 4, 5
                ' Seam types 4 and 5 set a quarter of the hem and leave the wrist points as they
                ' were.
                dHalfWrist = udtSetting.SleeveHemCir / 4
            Case 6
                ' Seam type 6 centres the wrist on the bicep midpoint; with CenterBicep −0.31 and
                ' dHalfWrist 5, back X is −5.31 and front X 4.69 plus XOffset.
                CenterBicep = (BBicep - (Bicep / 2)) * -1
                If Bicep > udtSetting.SleeveHemCir Then
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                Else
                    dHalfWrist = Bicep / 2
                End If

                BWristPt.X = (CenterBicep - dHalfWrist)
                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        End Select

        Select Case udtStyle.SleeveSeam
            Case 1, 3

                Select Case udtStyle.SleeveHemShape
                    'shaped and fitted
                    Case 1, 7
                        ' Style 11 with pleat 2 lowers both wrists by the pleat width to allow for
                        ' the pleat.
                        If udtStyle.SleeveStyle = 11 Then
                            If udtStyle.SleevePleat = 2 Then
                                BWristPt.X = (CenterBicep - dHalfWrist)
                                BWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength + udtSetting.SleevePleatWidth)
                                FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                                FWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength + udtSetting.SleevePleatWidth)
                            Else
                                BWristPt.X = (CenterBicep - dHalfWrist)
                                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                                FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                            End If
                        Else
                            BWristPt.X = (CenterBicep - dHalfWrist)
                            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                            FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        End If

                        ' Each leg is set to exactly SleeveLength from its underarm point, then
                        ' the front Y is forced level with the back, so the front leg may end
                        ' slightly off that length.
                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y

                    Case 2
                        ' Shape 2 centres the wrists on X = 0 instead of CenterBicep, adds 0.25
                        ' per side, and gives the front leg the back leg's length.
                        BWristPt.X = (dHalfWrist + 0.25) * -1
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (dHalfWrist + 0.25) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        LegLength = LINELENGTH(BUArmPt, BWristPt)
                        Locate(FUarmPt, FWristPt, LegLength, FWristPt)

                    Case 3
                        ' Shape 3 flares each wrist 2 outside its underarm point; only X is
                        ' changed, so each leg's direction also depends on the Y the wrist points
                        ' already hold.
                        BWristPt.X = (BUArmPt.X - 2)
                        FWristPt.X = (FUarmPt.X + 2)
                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y

                        '9-14-2021
                    Case 4
                        ' Shape 4 widens each side by the pleat width plus 0.25, again matching
                        ' the front leg to the back.
                        BWristPt.X = (dHalfWrist + udtSetting.SleevePleatWidth + 0.25) * -1
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (dHalfWrist + udtSetting.SleevePleatWidth + 0.25) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        LegLength = LINELENGTH(BUArmPt, BWristPt)
                        Locate(FUarmPt, FWristPt, LegLength, FWristPt)


                    Case 5
                        ' Shapes 5 and 6 centre the wrist on CenterBicep and trim both legs to
                        ' SleeveLength before levelling the hem.
                        BWristPt.X = (CenterBicep - dHalfWrist)
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y

                    Case 6
                        BWristPt.X = (CenterBicep - dHalfWrist)
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y
                    Case 8
                        ' Shape 8 recomputes CenterBicep and the half wrist itself, overriding the
                        ' first pass, and skips the leg trimming, so its legs are not set to
                        ' SleeveLength.
                        CenterBicep = (BBicep - (Bicep / 2)) * -1

                        If Bicep > udtSetting.SleeveHemCir Then
                            dHalfWrist = udtSetting.SleeveHemCir / 2
                        Else
                            dHalfWrist = Bicep / 2
                        End If


                        BWristPt.X = (CenterBicep - dHalfWrist)
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        FWristPt.X = (CenterBicep + dHalfWrist) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                End Select
            ' Other seam types keep whatever the first pass produced.
            Case Else

        End Select
    End Sub
End Module
