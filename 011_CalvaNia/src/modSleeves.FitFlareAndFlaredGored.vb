' Drafts two sleeve patterns into the active CAD drawing: a two-piece flared sleeve split at the
' elbow line, and a three-gore flared sleeve. Both routines begin the same way. GetSleeveCapline
' supplies the cap lines and a height factor, and from these come the cap height, the back and
' front bicep half-widths and the cap guide points Cap1 to Cap5, all held in module-level
' variables. The back lies at negative X and the front at positive X, the cap top is at (0,
' SlvLength), and the wrist line is at Y = 0 because UArmLength equals SleeveLength. Each piece is
' drawn on its own layer and colour, then seamed per layer and moved apart with SeparatePieces,
' and cap lengths are left in globals such as gdBCapLength and gdFCapLength.
Option Strict Off
Option Explicit On

Partial Module modSleeves

    ''' <summary>
    ''' Builds an upper piece on layer 119, running from the cap down to the elbow line, and a lower
    ''' piece on layer 120 from the elbow line to a curved hem. The lower piece's sides are rotated
    ''' outward by an angle taken from SleeveFlare.
    ''' </summary>
    Friend Sub FitFlareSleeve()
        Try
            gbShirtSleeve = False
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Averages the two cap lines, scales by CapHeight and adds the style's cap allowance;
            ' e.g. FCapline 8, BCapline 9, CapHeight 0.5, SleeveCapHeight 0.5 gives 8.5 * 0.5 +
            ' 0.5 = 4.75.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            ' Each capline is treated as a hypotenuse with Cap as the vertical leg, so the bicep
            ' half-width is the other leg: sqrt(81 - 22.5625) = 7.644 back and sqrt(64 - 22.5625)
            ' = 6.437 front, Bicep 14.081. Cap must not exceed either capline, or Math.Sqrt
            ' returns NaN and every later point inherits it.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' With Bicep 14.081 and a measured bicep of 13 the first branch gives Elbow 12.875;
            ' with a measured bicep of 15 it would be 14.081 - 0.25 = 13.831.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' Midpoint of the bicep line between -BBicep and FBicep: -(7.644 - 7.0405) = -0.6035,
            ' which equals (-7.644 + 6.437) / 2. X = 0 is the cap top, not the bicep centre.
            CenterBicep = -(BBicep - Bicep / 2)
            ' Y of the elbow line, SleeveElbowDepth below the underarm line.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            dHalfWrist = udtSetting.SleeveHemCir / 4

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' Cap1 lies BBicep / 8 along the guide from the point seven-eighths out on the back
            ' underarm line toward the point Bicep / 8 left of the cap top.
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            ' Cap2 is the FindInt result for lines A–B (back half-bicep point to a point at the
            ' elbow level) and C–D (the Cap1 guide reversed), then passed through Locate with
            ' -0.25 toward PtA.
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

            ' The front guide starts three-quarters of FBicep out on the underarm line, and Cap4
            ' sits a quarter of FBicep along it toward the point Bicep / 8 right of the top.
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

            ' Corner points of the upper piece: each underarm end of the bicep line, and each end
            ' of the elbow line, which is SleeveElbowCir wide and centred on X = 0.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' Armhole types 1 and 2 assemble the cap from short arcs and straight guides and
            ' record each segment length. Type 3 uses one arc from underarm to underarm.
            Select Case udtStyle.ArmholeType
                Case 1, 2
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    ' A short arc turns from the underarm corner, through a point 0.25 inside it,
                    ' into Cap1. Its length BCap1 is the first part of the back cap length.
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    ' The filled circle sits gdBArmBot from the underarm measured along the cap:
                    ' e.g. gdBArmBot 3 and BCap1 1.2 puts it 1.8 along Cap1–Cap3.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    ' Back cap length is the underarm arc, the straight guide and the top arc from
                    ' the cap top to Cap3.
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    EaseCircleMarking(Cap4)

                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    ' Front cap length mirrors the back: the top arc to Cap5, the Cap4–Cap5 guide
                    ' and the arc from Cap4 into the front underarm. The filled rectangle is
                    ' placed by the same rule as the back circle.
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)

                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' The single arc's length is split evenly so later code sees equal front and
                    ' back cap lengths.
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    ' With a single arc, half the cap length goes into gdFCapLength and half into
                    ' gdBCapLength.
                    gdBCapLength = gdFCapLength
            End Select

            ' The two sides and the elbow line close the upper piece.
            AddLineBP(BUArmPt, BElbowPt)
            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = FElbowPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' CapDiff from CalcSleeveCapDiff sets the X of the notch cut 0.25 down from the cap
            ' top.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
            DrawText(dpP0, 119)

            ' Runs while layer 119 is still active and before any lower-piece entity exists.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            CenterBicep = -(BBicep - Bicep / 2)
            dHalfWrist = Bicep / 2

            BWristPt.X = CenterBicep - dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Hem shape 3 lengthens the elbow line by SleeveGathers times its length, half on each
            ' side; e.g. length 12 and SleeveGathers 0.5 move each end out 3, giving 18.
            If udtStyle.SleeveHemShape = 3 Then
                LegLength = LINELENGTH(BElbowPt, FElbowPt)
                dpP0.X = BElbowPt.X - LegLength * udtSetting.SleeveGathers / 2
                dpP1.X = FElbowPt.X + LegLength * udtSetting.SleeveGathers / 2
                BElbowPt.X = dpP0.X
                FElbowPt.X = dpP1.X
            End If

            ' The elbow line is drawn again on layer 120 as the top edge of the lower piece, so
            ' both pieces share this seam.
            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = 2
            dpP1.X = 0
            dpP1.Y = SlvLength
            ' dAngle comes from INCHtoRAD given a vertical reference line from Y = 2 to the cap
            ' top and the SleeveFlare amount. It is used with opposite signs on the two sides.
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)

            dpP1.X = FElbowPt.X
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            LegLength = LINELENGTH(FElbowPt, dpP1)
            ' The front side keeps the length of a vertical drop from the front elbow end to the
            ' wrist line, but LinePt turns it by dAngle to give the flared wrist point.
            LinePt(FElbowPt, dpP1, LegLength, dAngle, FWristPt)
            AddLineBP(FElbowPt, FWristPt)

            dpP1.X = BElbowPt.X
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            LegLength = LINELENGTH(BElbowPt, dpP1)
            ' The back side mirrors the front with -dAngle, so both hem ends flare outward by the
            ' same angle.
            LinePt(BElbowPt, dpP1, LegLength, -dAngle, BWristPt)
            AddLineBP(BElbowPt, BWristPt)

            dpP1.X = 0
            dpP1.Y = FWristPt.Y - 0.25
            ' The hem is an arc through both wrist points and a point 0.25 below the wrist line at
            ' X = 0.
            AddArcBP(FWristPt, dpP1, BWristPt)

            ' Cap top height and the underarm-to-underarm bicep width are published in globals
            ' after drawing.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = 0
            dpP0.Y = FElbowPt.Y - 1
            dpP1.X = 0
            dpP1.Y = FWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            ' A bias grainline at -gd45Angle is drawn alongside the straight one on the lower
            ' piece.
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            dpP0.X = -1
            dpP0.Y = FWristPt.Y + 3
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            ' Layer 120 is passed to SeparatePieces with the offset (0, -4).
            dpP0.X = 0
            dpP0.Y = -4
            SeparatePieces(120, dpP0)

        Catch ex As Exception
            ' The method name and the exception go to GeneralError. Entities drawn before the
            ' failure stay in the drawing.
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the sleeve into three gores: back on layer 119, mid on layer 120 and front on layer
    ''' 101. The cap is divided at Cap3 and Cap5, and the wrist is divided into equal thirds.
    ''' </summary>
    Friend Sub FlaredGoredSleeve()
        Dim FWristPt2 As New Point2d
        Dim BWristPt2 As New Point2d

        Try
            gbShirtSleeve = False
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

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

            ' Using half of SleeveHemCir on each side of CenterBicep makes the whole wrist line
            ' SleeveHemCir wide.
            dHalfWrist = udtSetting.SleeveHemCir / 2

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

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            BWristPt.X = CenterBicep - dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Splits the wrist into thirds: hem 12 with CenterBicep -0.6 gives BWristPt.X -6.6 and
            ' FWristPt.X 5.4, so FWristPt2.X is -2.6 and BWristPt2.X is 1.4. That makes back, mid
            ' and front each 4 wide. FWristPt2 lies on the back side and BWristPt2 on the front
            ' side.
            Locate(BWristPt, FWristPt, udtSetting.SleeveHemCir / 3, FWristPt2)
            Locate(FWristPt, BWristPt, udtSetting.SleeveHemCir / 3, BWristPt2)

            Select Case udtStyle.ArmholeType
                Case 1, 2
                    gActiveCAD.SetLayer(-1, 119)
                    gActiveCAD.SetColor(-1, colSleeve)

                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)

                    ' The distance passed equals ShldElbow, the elbow line's height above the
                    ' wrist line, so each seam point P0 or P1 lands near the elbow level.
                    Locate(BWristPt, BUArmPt, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(BUArmPt, P0)
                    Locate(FWristPt2, Cap3, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap3, P1)
                    ' Below the elbow level each gore edge swings out by SleeveFlare / 3; e.g.
                    ' flare 3 widens each 4-wide panel hem to 6.
                    dpP0.X = BWristPt.X - udtSetting.SleeveFlare / 3
                    dpP0.Y = BWristPt.Y
                    dpP1.X = FWristPt2.X + udtSetting.SleeveFlare / 3
                    dpP1.Y = FWristPt2.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    ' This circle matches the one at 379, which is placed with identical arguments
                    ' on the mid gore, so the two seams align.
                    CircleMarking(P1)
                    AddLineBP(dpP0, dpP1)
                    ' The grainline runs vertically through the midpoint of the back gore's two
                    ' elbow-level seam points.
                    LocateMid(P0, P1, dpP0)
                    dpP0.Y = SlvLength - 4
                    dpP1.X = dpP0.X
                    dpP1.Y = gdShWrist - (udtSetting.SleeveLength - 2)
                    DrawGrainline(dpP0, dpP1)
                    dpP0.X = dpP0.X - 2
                    dpP0.Y = SlvLength - 6
                    gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
                    DrawText(dpP0, 119)

                    gActiveCAD.SetLayer(-1, 120)
                    gActiveCAD.SetColor(-1, colUSleeve)

                    ' The layer is already switched to 120, so the cap notch is cut on the mid
                    ' gore.
                    CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

                    dpP0.X = -CapDiff
                    dpP0.Y = SlvLength
                    dpP1.X = -CapDiff
                    dpP1.Y = SlvLength - 0.25
                    DrawNotch(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    ' The mid gore owns both top arcs, so BCap3 and FCap1 are measured here while
                    ' BCap1 and BCap2 come from the back gore.
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

                    Locate(FWristPt2, Cap3, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(Cap3, P0)
                    CircleMarking(P0)
                    ' The rectangle at P1 is placed with the same arguments as the one at 420 on
                    ' the front gore, giving the matching mark for that seam.
                    Locate(BWristPt2, Cap5, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap5, P1)
                    RectangleMarking(P1)
                    dpP0.X = FWristPt2.X - udtSetting.SleeveFlare / 3
                    dpP0.Y = FWristPt2.Y
                    dpP1.X = BWristPt2.X + udtSetting.SleeveFlare / 3
                    dpP1.Y = BWristPt2.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = SlvLength - 2
                    dpP1.X = 0
                    dpP1.Y = BWristPt.Y + 1
                    DrawGrainline(dpP0, dpP1)

                    If udtStyle.ArmholeType = 3 Then gdCapDiff = 0

                    dpP0.X = -1
                    dpP0.Y = SlvLength - 3
                    gsPieceName = udtStyleText.SleeveStyle & " Mid Sleeve"
                    DrawText(dpP0, 120)

                    ' The front gore takes the Cap4–Cap5 guide and the front underarm arc,
                    ' completing gdFCapLength.
                    gActiveCAD.SetLayer(-1, 101)
                    gActiveCAD.SetColor(-1, colUCFront)

                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    EaseCircleMarking(Cap4)
                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)

                    ' The front outer seam runs from the underarm corner toward the front wrist
                    ' point, and its hem end flares outward to +X.
                    Locate(FWristPt, FUarmPt, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(FUarmPt, P0)
                    Locate(BWristPt2, Cap5, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap5, P1)
                    RectangleMarking(P1)
                    dpP0.X = FWristPt.X + udtSetting.SleeveFlare / 3
                    dpP0.Y = FWristPt.Y
                    dpP1.X = BWristPt2.X - udtSetting.SleeveFlare / 3
                    dpP1.Y = BWristPt2.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    AddLineBP(dpP0, dpP1)
                    LocateMid(P0, P1, dpP0)
                    dpP0.Y = SlvLength - 4
                    dpP1.X = dpP0.X
                    dpP1.Y = BWristPt.Y + 1
                    DrawGrainline(dpP0, dpP1)
                    dpP0.Y = SlvLength - 6
                    gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"
                    DrawText(dpP0, 101)

                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' The balance marks are placed along the single arc, gdBArmBot from the back
                    ' end and gdFArmBot from the front end. Only the arc and these marks are drawn
                    ' in this branch.
                    LocatePtArc(BUArmPt, dpP0, FUarmPt, gdBArmBot, dpP1)
                    FilledRectangleMarking(dpP1)
                    LocatePtArc(FUarmPt, dpP0, BUArmPt, gdFArmBot, dpP1)
                    FilledRectangleMarking(dpP1)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    gdBCapLength = gdFCapLength
            End Select

            ' Seams are added to all three gore layers after every gore has been drawn.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)

            ' The back gore is passed to SeparatePieces with offset (-6, 0) and the front with (6,
            ' 0). The mid gore is not passed.
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(101, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
