' Drafts three sleeve pattern pieces (off-shoulder, puff and leg-o-mutton) and draws them into the
' active CAD drawing. Each routine first sets a cap height from the front and back capline lengths
' and gets each bicep half-width by Pythagoras. It then places cap points Cap1 to Cap5 on chords
' between the underarm level and the cap top using Locate and FindInt. Those points are reshaped
' in a different way for each style: widened in X, or rotated about pivots to add fullness. Arcs,
' lines and notch markings follow, then the shared hem, label and seam routines. All points and
' lengths live in variables that are not local to these routines, so each routine overwrites
' values left by any other, and each writes gdSleeveSloperYOffset and gdBicepWidth for later
' readers.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Module modSleeves

    '    = ===============================================================================
    '    = (Category) Basic Sleeves
    '    = ===============================================================================

    '    = ===========================================================================
    '    = (SubCategory) Construction Drawing Sleeve Drawing Routines
    '    = ===========================================================================

    '		= ================================================================
    '		= (Style) Off the Shoulder Sleeve
    '		= ================================================================

    '		= ==============================================
    '		= (Routine) Off Shoulder Sleeve Drawing Routine
    '		= ==============================================
    Friend Sub OffShoulderSleeve()
        ' Holds the combined front and back armhole top length, which is the target span for the
        ' cap's top arc.
        Dim gFrontBack As Double = 0

        ' Any exception is logged through GeneralError and not rethrown, so the caller continues
        ' with whatever part of the piece was already drawn.
        Try


            gFrontBack = gdFArmTop + gdBArmTop

            ' FCapline, BCapline and CapHeight are passed here before the cap formula below reads
            ' them.
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap must stay below both caplines, or the square roots that follow get a negative
            ' argument and give NaN. Example: BCapline 8, FCapline 7.5, ratio 0.6 and ease 0.25
            ' give Cap = 7.75 × 0.6 + 0.25 = 4.9.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapEase

            ' Back Bicep
            BBicep = Sqrt((BCapline ^ 2) - (Cap ^ 2))
            ' Front Bicep
            FBicep = Sqrt((FCapline ^ 2) - (Cap ^ 2))
            ' Continuing the example: BBicep = √(64 − 24.01) ≈ 6.32 and FBicep = √(56.25 − 24.01)
            ' ≈ 5.68, so Bicep ≈ 12.0. Back X values are negative and front X values are positive.
            Bicep = BBicep + FBicep

            ' When the drafted bicep is wider than the measured one, the elbow follows the
            ' measurement; otherwise it follows the draft. Example: drafted 12.0 and measured 11.5
            ' give Elbow 11.375.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = Elbow / 2
            BElbow = Elbow / 2
            ' Y rises toward the cap: the underarm line sits at UArmLength and the cap top at
            ' SlvLength.
            SlvLength = Cap + udtSetting.SleeveLength 'total length of the sleeve                        ' The Sleeve Length
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = (UArmLength / 2) + 1

            ' Layer 120 must match the layer passed to DrawText and AddSeams below, so that the
            ' label and seams land on this piece.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Cap1 comes from the back chord that runs from 7/8 of the back bicep at the underarm
            ' up to −Bicep/8 at the cap top, using a distance of BBicep/8.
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

            ' Cap2 is where the line from mid back bicep down to the quarter-elbow point crosses
            ' the back chord; it is then moved 0.25 relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -(0.25), Cap2)

            ' Cap3 uses the same back chord taken from the cap-top end, at Bicep/8.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' Cap4 and Cap5 mirror the back construction on the front chord, starting from 3/4 of
            ' the front bicep.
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

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' BCap1 is the length of the back underarm curve, bowed 0.25 inward. Cap3 is then
            ' moved along Cap1→Cap3 so that curve plus line equals gdBArmBot. Example: gdBArmBot
            ' 4.0 and BCap1 1.6 put Cap3 2.4 from Cap1.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Locate(Cap1, Cap3, gdBArmBot - BCap1, Cap3)


            ' The front does the same, so that the curve from Cap4 to FUarmPt plus the line to
            ' Cap5 equals gdFArmBot.
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, Cap5)

            ' LegLength here holds the length of the top arc from Cap3 to Cap5, drawn through a
            ' point 0.25 below their midpoint.
            LocateMid(Cap3, Cap5, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 0.25
            LegLength = LENGTHOFARC(Cap3, dpP0, Cap5)

            ' Meas.ArmToArm check the armholes and make adjustment to the top arcs to be equal to the Measurement UpperArm Length
            If gFrontBack > LegLength Then
                ' Both branches use the same signed formula. A positive difference moves front
                ' points right and back points left, and a negative one moves them inward.
                ' Example: gFrontBack 14 and LegLength 10 move each side 2 outward, which widens
                ' the Cap3–Cap5 span by 4. Equal values change nothing.
                Cap5.X = Cap5.X + (gFrontBack - LegLength) / 2
                Cap4.X = Cap4.X + (gFrontBack - LegLength) / 2
                FUarmPt.X = FUarmPt.X + (gFrontBack - LegLength) / 2
                Cap3.X = Cap3.X - (gFrontBack - LegLength) / 2
                Cap1.X = Cap1.X - (gFrontBack - LegLength) / 2
                BUArmPt.X = BUArmPt.X - (gFrontBack - LegLength) / 2
            ElseIf LegLength > gFrontBack Then
                Cap5.X = Cap5.X + (gFrontBack - LegLength) / 2
                Cap4.X = Cap4.X + (gFrontBack - LegLength) / 2
                FUarmPt.X = FUarmPt.X + (gFrontBack - LegLength) / 2
                Cap3.X = Cap3.X - (gFrontBack - LegLength) / 2
                Cap1.X = Cap1.X - (gFrontBack - LegLength) / 2
                BUArmPt.X = BUArmPt.X - (gFrontBack - LegLength) / 2
            End If

            ' Only style 42 gets extra width, added on each side as gFrontBack × SleeveGathers /
            ' 4. Example: 14 × 1.5 / 4 = 5.25 per side. LegLength is reused to hold this amount.
            Select Case udtStyle.SleeveStyle
                Case 42
                    ' Off shoulder has extra gather so to be a hip width have to sneak in
                    LegLength = (gFrontBack * udtSetting.SleeveGathers) / 4
                    '18 gSlvGathers = 4.5 each side / 2.5 gSlvGathers = 6.25 each side
                    Cap5.X = Cap5.X + LegLength
                    Cap4.X = Cap4.X + LegLength
                    FUarmPt.X = FUarmPt.X + LegLength
                    Cap3.X = Cap3.X - LegLength
                    Cap1.X = Cap1.X - LegLength
                    BUArmPt.X = BUArmPt.X - LegLength
            End Select


            ' Drawing order: back underarm curve, back line, and a circle marking at Cap3.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            AddLineBP(Cap1, Cap3)
            FilledCircleMarking(Cap3)

            ' Front underarm curve and front line, then a rectangle marking at Cap5 so that front
            ' and back notches can be told apart.
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            AddLineBP(Cap4, Cap5)
            FilledRectangleMarking(Cap5)

            LocateMid(Cap3, Cap5, P0)
            dpP0.X = P0.X

            dpP0.Y = P0.Y - 0.25

            ' The top arc is redrawn from the shifted Cap3 and Cap5 with the same 0.25 dip used
            ' when it was measured.
            AddArcBP(Cap3, dpP0, Cap5)


            XOffset = 0
            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

            gdSleeveSloperYOffset = SlvLength
            dpP0.X = -1
            dpP0.Y = Cap5.Y - 5
            gsPieceName = "Left Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            ' BWristPt is not assigned in this routine, so this reads whatever value earlier calls
            ' or a previous routine left in it.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

        Catch ex As Exception
            ' Save the name of current procedure
            Dim pcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The name of the failing routine is passed so that the logged error identifies which
            ' sleeve failed.
            GeneralError(pcName, ex)

        End Try
    End Sub
    '		= ESDCM (Style) Off the Shoulder Sleeve ==========================

    '		= ==============================================
    '		= (Routine) Puff Sleeve Drawing Routine
    '		= ==============================================
    Friend Sub PuffSleeve()

        Try


            ' Both caplines come straight from the armhole lengths with no ease. With
            ' gdCapIncrement 0.1 the height ratio is 0.6.
            gbShirtSleeve = False
            FCapline = gdFArmLength
            BCapline = gdBArmLength
            CapHeight = 0.7 - gdCapIncrement

            Cap = ((BCapline + FCapline) / 2) * CapHeight
            ' Back Bicep
            BBicep = Sqrt((BCapline ^ 2) - (Cap ^ 2))
            ' Front Bicep
            FBicep = Sqrt((FCapline ^ 2) - (Cap ^ 2))

            Bicep = BBicep + FBicep
            '  Elbow Measurement
            If Bicep > (udtMeas.Bicep) Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            ' The elbow width comes from settings here, so the Elbow value computed above only
            ' positions PtB.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' ShoulderHeight lifts the cap top above the cap height, unlike the off-shoulder
            ' sleeve.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight   'total length of the sleeve
            UArmLength = udtSetting.SleeveLength


            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' Half wrist width by cuff code. Codes 1, 4, 12, 13, 14 and 19 add 1 for overlap
            ' unless the placket is Tailored or Bias Bound. Example: cuff length 9 with another
            ' placket gives 5.
            Select Case udtStyle.SleeveCuff
                Case 0
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                Case 1, 4, 12, 13, 14, 19
                    Select Case udtStyleText.SleevePlacket
                        Case "Tailored", "Bias Bound"
                            dHalfWrist = udtSetting.SleeveCuffLength / 2
                        Case Else
                            dHalfWrist = (udtSetting.SleeveCuffLength + 1) / 2   '  add more to create the overlap sailor

                    End Select
                Case 2
                    dHalfWrist = udtSetting.SleeveCuffLength / 2
                Case 17
                    dHalfWrist = (udtSetting.SleeveHemCir + 1) / 2
                Case Else
                    dHalfWrist = udtSetting.SleeveHemCir / 2
            End Select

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
            Locate(Cap2, PtA, -(0.25), Cap2)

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

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            ' BUArmPt.Y equals SleeveLength, so both wrist points sit at Y = 0.
            BWristPt.X = -dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' GAmount is a quarter of the extra length that the gathers add. Example: top 14 with
            ' ratio 1.5 gives Gathers 21 and GAmount 1.75.
            Gathers = (gdBArmTop + gdFArmTop) * udtSetting.SleeveGathers
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4

            ' The pivots sit at Y = 0 directly below Cap2 and Cap4. Every rotation below swings a
            ' point about one of them, keeping its distance, by DartAngle × 1.5 on the back and
            ' the negative of that on the front, so the two sides open outward.
            Pivot1.X = Cap2.X
            Pivot1.Y = 0
            Pivot2.X = Cap4.X
            Pivot2.Y = 0

            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            LegLength = LINELENGTH(Pivot1, BUArmPt)
            ' The underarm point and Cap1 are rotated before BCap1 is measured, so the notch
            ' distance uses the rotated curve.
            LinePt(Pivot1, BUArmPt, LegLength, DartAngle * 1.5, BUArmPt)
            LegLength = LINELENGTH(Pivot1, Cap1)
            LinePt(Pivot1, Cap1, LegLength, DartAngle * 1.5, Cap1)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y + 0.1
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(Pivot1, Cap2)
            LinePt(Pivot1, Cap2, LegLength, DartAngle * 1.5, Cap2)
            LegLength = LINELENGTH(Pivot1, Cap3)
            LinePt(Pivot1, Cap3, LegLength, DartAngle * 1.5, Cap3)
            AddLineBP(Cap1, Cap3)
            ' The back notch is placed in P0 at gdBArmBot − BCap1 along the back line. Cap3 itself
            ' is not moved, unlike in the off-shoulder sleeve.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            ' The cap top is raised 2 above SlvLength at X = 0. Each half of the top arc runs from
            ' there through a point 0.25 to its own side.
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = -(0.25)
            dpP1.Y = SlvLength + 2
            AddArcBP(dpP0, dpP1, Cap3)

            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = 0.25
            dpP1.Y = SlvLength + 2

            LegLength = LINELENGTH(Pivot2, Cap5)
            LinePt(Pivot2, Cap5, LegLength, -(DartAngle * 1.5), Cap5)
            AddArcBP(dpP0, dpP1, Cap5)
            LegLength = LINELENGTH(Pivot2, Cap4)
            LinePt(Pivot2, Cap4, LegLength, -(DartAngle * 1.5), Cap4)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            LegLength = LINELENGTH(Pivot2, FUarmPt)
            LinePt(Pivot2, FUarmPt, LegLength, -(DartAngle * 1.5), FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y + 0.1
            AddArcBP(Cap4, dpP1, FUarmPt)
            ' FCap3 is measured from FUarmPt to Cap4, and the front notch is placed at gdFArmBot −
            ' FCap3 from Cap4.
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)


            ' The wrist points get the same rotations as their side's upper points, so the lower
            ' sleeve follows the opened cap.
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -(DartAngle * 1.5), FWristPt)
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)

            XOffset = 0


            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

            ' A 0.25 notch pointing down marks the raised cap top at the centre.
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = 0
            dpP1.Y = SlvLength + 2 - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            ' gdCapDiff is reset to 0 for this style.
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

        Catch ex As Exception
            ' Save the name of current procedure
            Dim pcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(pcName, ex)

        End Try
    End Sub

    '		= ================================================================
    '		= (Style) Leg O Mutton Sleeve
    '		= ================================================================

    '		= ==============================================
    '		= (Routine) Leg O Mutton Sleeve Drawing Routine
    '		= ==============================================
    Friend Sub LegOMuttonSleeve()

        ' BPInt and FPInt become the rotation pivots, 3 below each underarm point along its
        ' upper-arm line.
        Dim BPInt As New modStructures.Point2d
        Dim FPInt As New modStructures.Point2d
        Dim StretchFront As Double = 0


        Try


            gbShirtSleeve = False
            ' Each capline adds 0.15 plus cap ease, and Cap adds SleeveCapHeight, so the cap is
            ' both longer and higher than the puff version.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.7 - gdCapIncrement

            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            ' Back Bicep
            BBicep = Sqrt((BCapline ^ 2) - (Cap ^ 2))
            ' Front Bicep
            FBicep = Sqrt((FCapline ^ 2) - (Cap ^ 2))

            Bicep = BBicep + FBicep
            ' Elbow Measurement
            If Bicep > (udtMeas.Bicep) Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            ' The Sleeve Length
            FElbow = Elbow / 2
            BElbow = Elbow / 2

            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight   'total length of the sleeve
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' This is a quarter of the hem circumference despite the name. FWristPt uses three of
            ' these quarters and the hem arc below uses one more.
            dHalfWrist = udtSetting.SleeveHemCir / 4

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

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
            Locate(Cap2, PtA, -(0.25), Cap2)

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

            Cap0.X = 0
            Cap0.Y = SlvLength

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ' Example: CenterBicep −0.32 and SleeveHemCir 10 give dHalfWrist 2.5 and FWristPt.X =
            ' 7.18.
            FWristPt.X = CenterBicep + dHalfWrist * 3 'inches from center back
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' FUarmPt is re-placed from FElbowPt so that the front upper-arm line has the same
            ' length as the back one.
            StretchFront = LINELENGTH(BUArmPt, BElbowPt)
            Locate(FElbowPt, FUarmPt, StretchFront, FUarmPt)

            'get the center of the top bicep

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0
            ' DartAngle is computed from a vertical line at X = 0 and the value 8. Back cap points
            ' rotate by it about BPInt and front points by its negative about FPInt.
            DartAngle = INCHtoRAD(dpP0, dpP1, 8) ' needed to move the sleeve cap

            Locate(BUArmPt, BElbowPt, 3, BPInt)
            Locate(FUarmPt, FElbowPt, 3, FPInt)

            LegLength = LINELENGTH(BPInt, BUArmPt)
            LinePt(BPInt, BUArmPt, LegLength, DartAngle, BUArmPt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            LegLength = LINELENGTH(BPInt, Cap1)
            LinePt(BPInt, Cap1, LegLength, DartAngle, Cap1)

            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            LegLength = LINELENGTH(BPInt, Cap2)
            LinePt(BPInt, Cap2, LegLength, DartAngle, Cap2)
            LegLength = LINELENGTH(BPInt, Cap3)
            LinePt(BPInt, Cap3, LegLength, DartAngle, Cap3)
            AddLineBP(Cap1, Cap3)

            ' BCap1, BCap2 and BCap3 are summed into gdBCapLength, and the front pieces into
            ' gdFCapLength, for later use.
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            ' changed the measurement 12/10/17
            FilledCircleMarking(P0)

            ' Cap0 is raised 3. The notch at SlvLength + 3 below must use the same height.
            Cap0.Y = Cap0.Y + 3
            dpP1.X = -(0.25)
            dpP1.Y = SlvLength + 3
            AddArcBP(Cap0, dpP1, Cap3)

            BCap3 = LENGTHOFARC(Cap0, dpP1, Cap3)
            ' changed the measurement 12/10/17
            gdBCapLength = BCap1 + BCap2 + BCap3
            dpP1.X = 0.25
            dpP1.Y = SlvLength + 3

            LegLength = LINELENGTH(FPInt, Cap5)
            LinePt(FPInt, Cap5, LegLength, -DartAngle, Cap5)
            AddArcBP(Cap0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap5)


            LegLength = LINELENGTH(FPInt, Cap4)
            LinePt(FPInt, Cap4, LegLength, -(DartAngle), Cap4)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            LegLength = LINELENGTH(FPInt, FUarmPt)
            LinePt(FPInt, FUarmPt, LegLength, -(DartAngle), FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            ' changed the measurement 12/10/17
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)

            FilledRectangleMarking(dpP1)

            ' The front seam is two straight lines, underarm to elbow to wrist. Its lower length
            ' is reused on the back so the seams match.
            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(FElbowPt, FWristPt)

            LegLength = LINELENGTH(FElbowPt, FWristPt)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -(BElbow / 2)
            dpP1.Y = ShldElbow

            ' P1 and P2 lie dHalfWrist from the origin at plus and minus gdRAngle to the line
            ' running toward (−BElbow/2, ShldElbow). This sets the hem edge across the bottom.
            Locate(dpP0, dpP1, dHalfWrist, P0) 'get a perp
            LinePt(dpP0, P0, dHalfWrist, gdRAngle, P1)
            LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)

            AddLineBP(BUArmPt, BElbowPt)
            ' P3 is first placed at the front lower-seam length from P1 toward the back elbow. It
            ' is then pulled onto the circle about the dart apex whose radius is the
            ' apex-to-BElbowPt distance, so both dart legs are equal.
            Locate(P1, BElbowPt, LegLength, P3)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            DrawDartLeg(dpP0, BElbowPt)
            DrawDartLeg(dpP0, P3)
            AddLineBP(P1, P3)

            ' The hem arc runs from P1 through P2 to a point dHalfWrist right of P2, and a line
            ' joins it to FWristPt.
            dpP1.X = P2.X + dHalfWrist
            dpP1.Y = P2.Y
            AddArcBP(P1, P2, dpP1)

            dpP1.X = P2.X + dHalfWrist
            dpP1.Y = P2.Y
            AddLineBP(FWristPt, dpP1)

            LocateMid(BElbowPt, P3, P0)   ' true halfway point on small leg


            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            ' P1 is reused: it is rebuilt from P3 at the apex-to-P3 length, turned by PI minus the
            ' angle found at the apex. Int1 is where that line crosses the line from the apex
            ' through the dart opening's midpoint.
            dAngle = CalcAngle(dpP0, P3, P1)

            LegLength = LINELENGTH(dpP0, P3)
            LinePt(P3, dpP0, LegLength, PI - dAngle, P1)

            FindInt(dpP0, P0, P3, P1, Int1)

            ' Lines from both dart ends to Int1 close the seam edge across the dart.
            AddLineBP(P3, Int1)
            AddLineBP(BElbowPt, Int1)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            DrawDartCenter(dpP0, Int1)

            ' The grainline runs at X = 0 from 1 above the hem point P2 to 2 below SlvLength.
            dpP0.X = 0
            dpP0.Y = P2.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength + 3
            dpP1.X = 0
            dpP1.Y = SlvLength + 3 - 0.25
            DrawNotch(dpP0, dpP1)
            gdCapDiff = 0

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

        Catch ex As Exception
            ' Save the name of current procedure
            Dim pcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(pcName, ex)

        End Try
    End Sub


    '    = ESDCM (SubCategory) Construction Drawing Sleeve Drawing Routines ========
    '    = ESDCM (Category) Basic Sleeves ===============================================


End Module
