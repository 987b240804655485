' Drafts two-piece and three-piece curved-seam sleeve patterns into the active CAD drawing. It
' works through module-level shared variables such as udtSetting, the Cap points, the bicep widths
' and reusable dp/pt points. Each routine derives cap height and back and front bicep widths from
' the caplines that GetSleeveCapline returns. It then places five cap points on slanted guide
' lines, swings the back-seam points about an elbow-height pivot, and draws arcs and lines on one
' CAD layer per piece. Measured cap edges are summed into gdBCapLength and gdFCapLength. Scratch
' points are reassigned step by step, so statement order matters.
Partial Module modSleeves

    ''' <summary>
    ''' Results go only into shared variables and the drawing; any exception is reported through
    ''' GeneralError and swallowed, and entities drawn before it are not removed here.
    ''' </summary>
    Friend Sub TwoPcCurvedSeamSleeve()
        Dim pE As New Point2d

        Try

#Region "GetPoints"
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap is the mean capline scaled by CapHeight plus the setting's extra cap height; the
            ' bicep widths below treat each capline as a hypotenuse over this vertical leg.
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            ' For example, BCapline 10 and Cap 6 give BBicep = Sqrt(100 - 36) = 8. If Cap exceeds
            ' the capline, Math.Sqrt returns NaN, which then spreads into every point below.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The wrist hem ends up at Y = 0, the underarm line at Y = UArmLength and the cap
            ' crown at SlvLength; back points take negative X and front points positive X.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            'Cap1
            ' First point is on back bicep a third of the way in.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Cap2
            ' First point is on back bicep directly below eblow
            ' is .25 inches to right of bicep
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

            'Cap 3
            ' First point is on front bicep a third of the way in.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            'CapA
            ' First point is on center bicep even with under arm.
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            'CapB
            ' First point is on front bicep even with bottom of cap.
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            dHalfWrist = udtSetting.SleeveHemCir / 2
#End Region

#Region "DrawTwoPcs"
            ' Draw the sleeve back.
            'Arc from back wrist 
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' Because BUArmPt.Y equals SleeveLength, both wrist points land at Y = 0, each half a
            ' unit outside its elbow point.
            BWristPt.X = BElbowPt.X - 0.5
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = FElbowPt.X + 0.5
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            Dim ptTemp1 As New Point2d
            Dim ptTemp2 As New Point2d
            Dim ptTemp3 As New Point2d
            ' ptTemp1 sits a third of the wrist width in from the back wrist, and ptTemp2 sits
            ' back from the front wrist by the hem circumference less that third. With a 10-unit
            ' wrist and SleeveHemCir 12, these are BWristPt.X + 3.33 and BWristPt.X + 1.33. Their
            ' midpoint, raised to elbow height, becomes the pivot ptTemp3.
            LegLength = LINELENGTH(BWristPt, FWristPt)
            ptTemp1.X = BWristPt.X + LegLength / 3
            ptTemp1.Y = BWristPt.Y
            ptTemp2.X = FWristPt.X - (udtSetting.SleeveHemCir - LegLength / 3)
            ptTemp2.Y = FWristPt.Y
            LocateMid(ptTemp1, ptTemp2, ptTemp3)
            ptTemp3.Y = BElbowPt.Y
            dAngle = CalcAngle(ptTemp3, ptTemp1, ptTemp2)

            ' Everything up to the next SetLayer goes on layer 119, the piece labelled "Sleeve
            ' Back".
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' Each back point goes to LinePt with the pivot, its current distance from it and
            ' dAngle, and is overwritten in place. LegLength is shared scratch, so it is
            ' re-measured before every call. The points must be moved before AddArcBP and
            ' LENGTHOFARC so that BCap1 measures the drawn arc.
            LegLength = LINELENGTH(ptTemp3, BUArmPt)
            LinePt(ptTemp3, BUArmPt, LegLength, dAngle, BUArmPt)
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = SlvLength - Cap
            LegLength = LINELENGTH(ptTemp3, dpP1)
            LinePt(ptTemp3, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(ptTemp3, Cap1)
            LinePt(ptTemp3, Cap1, LegLength, dAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ' Arc and line the Back Center Sleeve
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            LegLength = LINELENGTH(ptTemp3, dpP0)
            LinePt(ptTemp3, dpP0, LegLength, dAngle, dpP0)
            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)

            Locate(dpP0, Cap1, 1, dpEasePt)
            EaseCircleMarking(dpEasePt)

            ' Find the point on the back sleeve hem
            Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)

            ' Arc the back sleeve's lower part
            LegLength = LINELENGTH(ptTemp3, BElbowPt)
            LinePt(ptTemp3, BElbowPt, LegLength, dAngle, BElbowPt)
            LegLength = LINELENGTH(ptTemp3, BWristPt)
            LinePt(ptTemp3, BWristPt, LegLength, dAngle, BWristPt)
            AddArcBP(BUArmPt, BElbowPt, BWristPt)

            ' Draw the sleeveFront
            ' Arc from Front wrist
            LocatePtArc(FWristPt, FElbowPt, FUarmPt, 2, pE)
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddArcBP(dpP0, ptTemp3, pE)
            AddLineBP(BWristPt, FWristPt)
            AddLineBP(pE, FWristPt)

            ' Draw back grainline.
            dpP2.X = BWristPt.X + 1.5
            dpP2.Y = BElbowPt.Y - 1
            dpP1.X = BWristPt.X + 1.5
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP2, dpP1)

            ' Layer 120 gets the upper piece, labelled "Sleeve Front" here and "Mid Sleeve" in the
            ' three-piece routine.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Draw the sleeve upper.
            AddArcBP(FUarmPt, FElbowPt, pE)
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddArcBP(dpP1, ptTemp3, pE)
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(dpP0, Cap3)
            LegLength = LINELENGTH(dpP0, Cap3)

            ' The crown arc starts at (0, SlvLength) and passes through a point a quarter unit
            ' toward the back at the same height. BCap3 adds the straight run to Cap3 measured
            ' just above.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength

            ' gdBCapLength is the full back cap edge: back arc, centre-seam line, and the line
            ' plus crown arc.
            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            ' gdFCapLength sums the front crown arc, the Cap4–Cap5 line and the underarm arc to
            ' FUarmPt.
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)
            ' As on the back, the filled rectangle is placed at gdFArmBot minus the arc length
            ' FCap3, measured along Cap4–Cap5.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' Draw the center line marking.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -CapDiff
            dpP0.Y = ptTemp3.Y + 2
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' Draw the seam markings.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            ' Label the pieces
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            ' DrawText receives only a position and a layer, and the name travels through the
            ' shared gsPieceName. Each assignment must therefore come directly before its DrawText
            ' call.
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = Cap1.X + 0.5
            dpP0.Y = Cap2.Y - 6
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            ' Check for seams
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If

            ' Separate the pieces.
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

#End Region

        Catch ex As Exception
            Dim strHandler As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strHandler, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Setup matches the two-piece routine, but the back seam is cut at pE and a third piece goes
    ''' on layer 101; layer 120 becomes the mid sleeve.
    ''' </summary>
    Friend Sub ThreePcCurvedSleeve()
        Dim pE As New Point2d

        Try

#Region "GetPoints"
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            'Cap1
            ' First point is on back bicep a third of the way in.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Cap2
            ' First point is on back bicep directly below eblow
            ' is .25 inches to right of bicep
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

            'Cap 3
            ' First point is on front bicep a third of the way in.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            'CapA
            ' First point is on center bicep even with under arm.
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            'CapB
            ' First point is on front bicep even with bottom of cap.
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            dHalfWrist = udtSetting.SleeveHemCir / 2
#End Region

#Region "DrawThreePcs"
            ' Draw the sleeve back.
            'Arc from back wrist 
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            BWristPt.X = BElbowPt.X - 0.5
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = FElbowPt.X + 0.5
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            Dim ptTemp1 As New Point2d
            Dim ptTemp2 As New Point2d
            Dim ptTemp3 As New Point2d
            LegLength = LINELENGTH(BWristPt, FWristPt)
            ptTemp1.X = BWristPt.X + LegLength / 3
            ptTemp1.Y = BWristPt.Y
            ptTemp2.X = FWristPt.X - (udtSetting.SleeveHemCir - LegLength / 3)
            ptTemp2.Y = FWristPt.Y
            LocateMid(ptTemp1, ptTemp2, ptTemp3)
            ptTemp3.Y = BElbowPt.Y
            dAngle = CalcAngle(ptTemp3, ptTemp1, ptTemp2)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            LegLength = LINELENGTH(ptTemp3, BUArmPt)
            LinePt(ptTemp3, BUArmPt, LegLength, dAngle, BUArmPt)
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = SlvLength - Cap
            LegLength = LINELENGTH(ptTemp3, dpP1)
            LinePt(ptTemp3, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(ptTemp3, Cap1)
            LinePt(ptTemp3, Cap1, LegLength, dAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ' Arc and line the Back Center Sleeve
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            LegLength = LINELENGTH(ptTemp3, dpP0)
            LinePt(ptTemp3, dpP0, LegLength, dAngle, dpP0)
            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)

            Locate(dpP0, Cap1, 1, dpEasePt)
            EaseCircleMarking(dpEasePt)

            ' Find the point on the back sleeve hem
            Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)

            ' Arc the back sleeve's lower part
            LegLength = LINELENGTH(ptTemp3, BElbowPt)
            LinePt(ptTemp3, BElbowPt, LegLength, dAngle, BElbowPt)
            LegLength = LINELENGTH(ptTemp3, BWristPt)
            LinePt(ptTemp3, BWristPt, LegLength, dAngle, BWristPt)
            ' pE is placed a third of the back seam arc's length from the wrist end, so an 18-unit
            ' arc gives 6. The drawn back arc stops at pE instead of the wrist.
            LegLength = LENGTHOFARC(BUArmPt, BElbowPt, BWristPt)
            LocatePtArc(BWristPt, BElbowPt, BUArmPt, LegLength / 3, pE)
            AddArcBP(BUArmPt, BElbowPt, pE)

            ' Point for back elbow marking.
            dpP2.X = Cap2.X + 0.23
            dpP2.Y = Cap2.Y
            dpP1.X = dpP2.X - 0.25
            dpP1.Y = dpP2.Y - 1
            LegLength = LINELENGTH(ptTemp3, dpP1)
            LinePt(ptTemp3, dpP1, LegLength, dAngle, dpP1)
            AddArcBP(dpP0, dpP1, ptTemp3)
            LocatePtArc(dpP0, dpP1, ptTemp3, 3, P0)
            RectangleMarking(P0)

            ' P0 is reused here as the point 1 along arc pE–ptTemp3–Cap5, serving as the middle
            ' point of the back piece's closing arc.
            LocatePtArc(pE, ptTemp3, Cap5, 1, P0)
            AddArcBP(pE, P0, ptTemp3)

            ' Draw back grainline.
            dpP2.X = BWristPt.X - 1
            dpP2.Y = BElbowPt.Y + 2
            dpP1.X = BWristPt.X - 1
            dpP1.Y = pE.Y + 1
            DrawGrainline(dpP2, dpP1)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Draw the sleeve upper.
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

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            ' The mid piece closes with an arc from Cap5 to the pivot through the point 1 along
            ' Cap5–ptTemp3–pE. It then repeats the elbow marking curve and rectangle so this layer
            ' carries them too.
            LocatePtArc(Cap5, ptTemp3, pE, 1, P0)
            AddArcBP(Cap5, P0, ptTemp3)
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            dpP1.X = dpP0.X - 0.25
            dpP1.Y = dpP0.Y - 1
            AddArcBP(dpP0, dpP1, ptTemp3)
            LocatePtArc(dpP0, dpP1, ptTemp3, 3, P0)
            RectangleMarking(P0)

            ' Draw the center line marking.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -CapDiff
            dpP0.Y = ptTemp3.Y + 2
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' Draw the seam markings.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            ' Layer 101 holds the front piece. FCap2 and FCap3, and hence gdFCapLength, are
            ' measured while drawing on this layer.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            AddLineBP(pE, BWristPt)
            AddArcBP(Cap5, ptTemp3, pE)
            AddLineBP(BWristPt, FWristPt)
            AddArcBP(FUarmPt, FElbowPt, FWristPt)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' Draw the center line marking.
            dpP0.X = pE.X + 3
            dpP0.Y = ptTemp3.Y - 2
            dpP1.X = pE.X + 3
            dpP1.Y = 0
            DrawGrainline(dpP0, dpP1)

            ' Label the pieces
            dpP0.X = -1
            dpP0.Y = ptTemp3.Y - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 101)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Mid Sleeve"
            DrawText(dpP0, 120)
            dpP0.X = Cap1.X + 0.5
            dpP0.Y = Cap2.Y - 6
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            ' Check for seams
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(101, colUCFront, True)
            End If

            ' Separate the pieces.
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
#End Region

        Catch ex As Exception
            Dim strHandler As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strHandler, ex)
        End Try
    End Sub

End Module
