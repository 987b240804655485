' Two routines draw a sleeve facing pattern piece on layer 124 in the cuff colour, working on
' wrist, underarm and elbow points and scratch points held in variables declared outside these
' routines. Each routine takes the half-wrist width from Bicep versus SleeveHemCir and places the
' back and front wrist points SleeveLength below the back underarm. It then draws the outline
' chosen by SleeveSeam and, for the hem facing, by SleeveHemShape. Last, it adds seams when
' SeamAll is positive, labels and offsets the piece, and goes back to sleeve layer 119. BWristPt,
' FWristPt, CenterBicep, dHalfWrist, P0 to P5, dpP0 and dpP1 are left changed for any later
' caller.
Partial Module modSleeves

#Region "Variable Declarations"
    'Variable declarations
#End Region

#Region "Sleeve Hem Facing Routine"
    ''' <summary>
    ''' SlvLength is read only by the dolman branch, as the Y of the reference point for Angle;
    ''' XOffset shifts only the front wrist point to the right.
    ''' </summary>
    Friend Sub DrawSleeveHemFacing(ByVal SlvLength As Double, ByVal XOffset As Double)
        Try
            Dim Angle As Double = 0, p2 As New Point2d, p4 As New Point2d, pt5 As New Point2d, p6 As New Point2d, p7 As New Point2d

            'sets layer name and color
            gActiveCAD.SetLayer(-1, 124)
            gActiveCAD.SetColor(-1, colCuff)

            'LEG LENGTH FOR SEPARATION LINES
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1

            ' Example: BBicep 10 and Bicep 16 give CenterBicep = -(10 - 8) = -2.
            CenterBicep = -(BBicep - (Bicep / 2))
            ' A wrist narrower than the bicep is used only when the bicep exceeds the hem
            ' circumference; otherwise the sleeve stays as wide as the bicep. A cuff style outside
            ' both listed groups leaves dHalfWrist at whatever value it held before.
            If Bicep > udtSetting.SleeveHemCir Then
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 1, 2, 3, 4, 9, 12, 13, 14
                            dHalfWrist = udtSetting.SleeveCuffLength / 2
                        Case 5, 6, 7, 8, 10, 11, 20
                            dHalfWrist = udtSetting.SleeveHemCir / 2
                    End Select
                Else
                    ' Example: Bicep 16, SleeveHemCir 10 and no cuff give dHalfWrist 5, so the
                    ' back wrist X is -2 - 5 = -7 and the front wrist X is 3 + XOffset.
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                End If
            Else
                dHalfWrist = Bicep / 2
            End If
            ' Shapes 5, 6 and the default place the wrist points the same way. Shape 8 recomputes
            ' the half width without regard to cuff style and skips the Locate step, so its wrist
            ' points stay directly below CenterBicep.
            Select Case udtStyle.SleeveHemShape
                Case 5
                    'EYELET OPENING
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    ' Each wrist point is recomputed with Locate from its own underarm point,
                    ' using the provisional wrist point and SleeveLength, and written back into
                    ' the same variable.
                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    ' Copying the back Y onto the front keeps the hem line level even when the two
                    ' underarm points differ in height.
                    FWristPt.Y = BWristPt.Y
                Case 6
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    FWristPt.Y = BWristPt.Y
                Case 8
                    CenterBicep = -(BBicep - (Bicep / 2))
                    If Bicep > udtSetting.SleeveHemCir Then
                        dHalfWrist = udtSetting.SleeveHemCir / 2
                    Else
                        dHalfWrist = Bicep / 2
                    End If
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                Case Else
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    FWristPt.Y = BWristPt.Y
            End Select
            ' Seams 1 and 2 draw straight side lines and seam 3 draws arcs. Any other SleeveSeam
            ' draws no outline, yet the piece is still labelled and separated.
            Select Case udtStyle.SleeveSeam
                Case 1, 2
                    Select Case udtStyle.SleeveHemShape
                        Case 5
                            '==========================================
                            'EYELET
                            '==========================================
                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth + 2, p6)
                            AddLineBP(p6, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth + 2, p7)
                            AddLineBP(p7, FWristPt)
                            AddLineBP(p7, p6)

                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            ' P0 is raised only after P1 and P2 are found, so those two stay on
                            ' the hem line while the eyelet point sits 2 above it.
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)
                        Case 6
                            '==========================================
                            'LOOP CLOSURE
                            '==========================================
                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth, p6)
                            AddLineBP(p6, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth, p7)
                            AddLineBP(p7, FWristPt)
                            AddLineBP(p7, p6)

                            LocateMid(BWristPt, FWristPt, P0)
                            ' dpP0 lies one unit straight below the midpoint and only sets the
                            ' direction; P1 is located 2 from P0 along it. The hem becomes two
                            ' lines meeting at P1 instead of one straight edge.
                            dpP0.X = P0.X
                            dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)

                        Case 8
                            '==========================================
                            'DOLMAN
                            '==========================================
                            Locate(BWristPt, FWristPt, 2, p2)
                            Locate(BWristPt, FWristPt, 2, pt5)
                            p4.X = BElbowPt.X + 2
                            p4.Y = BElbowPt.Y
                            dpP1.X = p4.X
                            dpP1.Y = SlvLength
                            ' Angle comes from INCHtoRAD with p4, a point vertically in line with
                            ' p4 at Y = SlvLength, and 3. The same Angle with opposite signs
                            ' swings the back points one way and the front points the other.
                            Angle = INCHtoRAD(p4, dpP1, 3)
                            LegLength = LINELENGTH(p4, BWristPt)
                            ' LinePt gets the point's current distance from p4, so the rewritten
                            ' BWristPt keeps that distance and changes direction. The new value
                            ' replaces the wrist point for all later code.
                            LinePt(p4, BWristPt, LegLength, -Angle, BWristPt)
                            Locate(BElbowPt, BWristPt, 4, p6)
                            AddLineBP(p6, BWristPt)
                            LegLength = LINELENGTH(p4, FWristPt)
                            LinePt(p4, FWristPt, LegLength, Angle, FWristPt)
                            Locate(FElbowPt, FWristPt, 4, p7)
                            AddLineBP(p7, FWristPt)
                            AddLineBP(p7, p6)

                            LegLength = LINELENGTH(p4, p2)
                            LinePt(p4, p2, LegLength, -Angle, p2)
                            LegLength = LINELENGTH(p4, pt5)
                            LinePt(p4, pt5, LegLength, Angle, pt5)
                            ' P1 and P2 sit 2 in from pt5 and p2 toward p4; the line between them
                            ' carries a circle marking at each end.
                            Locate(pt5, p4, 2, P1)
                            Locate(p2, p4, 2, P2)
                            AddLineBP(P1, P2)
                            CircleMarking(P1)
                            CircleMarking(P2)

                            ' A negative distance passed to Locate reaches past the target. P3 and
                            ' P4 are each placed this way and then nudged back toward P1 or P2.
                            Locate(pt5, FWristPt, -1, P3)
                            Locate(P3, P1, -0.5, P3)
                            Locate(p2, BWristPt, -1, P4)
                            Locate(P4, P2, -0.5, P4)
                            LegLength = LINELENGTH(P2, P4)
                            ' P3 is re-located from P1 at the P2-to-P4 length, so both slanted
                            ' lines from the marking line are equal.
                            Locate(P1, P3, LegLength, P3)

                            AddLineBP(P1, P3)
                            AddLineBP(P2, P4)

                            ' P5 is reused: first a point 0.5 from the back wrist toward p2, then
                            ' the midpoint between the front wrist and pt5.
                            Locate(BWristPt, p2, 0.5, P5)
                            AddLineBP(BWristPt, P5)
                            AddLineBP(P5, P4)
                            LegLength = LINELENGTH(P4, P5)
                            LocateMid(FWristPt, pt5, P5)
                            AddLineBP(FWristPt, P5)
                            AddLineBP(P5, P3)
                        Case Else
                            'THICK SLEEVE
                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth + 2, p6)
                            AddLineBP(p6, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth + 2, p7)
                            AddLineBP(p7, FWristPt)
                            AddLineBP(p7, p6)
                            AddLineBP(BWristPt, FWristPt)
                    End Select
                Case 3
                    Select Case udtStyle.SleeveHemShape
                        Case 5
                            '==========================================
                            'EYELET OPENING
                            '==========================================
                            dpP1.X = BWristPt.X
                            ' dpP1, 0.25 above each wrist point, is the middle point passed to
                            ' AddArcBP. Each side curves from the underarm point to the wrist, and
                            ' no separate top edge is drawn.
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)

                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)
                        Case 6
                            '==========================================
                            'LOOP CLOSURE SLEEVE HEM FACING
                            '==========================================
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)

                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X
                            dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)
                        Case Else
                            'THICK SLEEVE
                            dpP1.X = BWristPt.X
                            dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X
                            dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)

                            AddLineBP(BWristPt, FWristPt)
                    End Select
            End Select

            ' Seams are added after the whole outline is drawn, and only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, True)

            dpP0.X = BWristPt.X + 2
            ' The label's Y is fixed at 3 whatever the wrist height; only its X follows the back
            ' wrist.
            dpP0.Y = 3
            gsPieceName = "Sleeve Hem Facing"
            DrawText(dpP0, 124)
            ' Example: SleeveHemCir 10 gives an offset of 20 along X for layer 124.
            dpP0.X = udtSetting.SleeveHemCir * 2
            dpP0.Y = 0
            SeparatePieces(124, dpP0)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
        Catch ex As Exception
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcedureName, ex)
        End Try
    End Sub
#End Region 'SLEEVE HEM FACING ROUTINE

#Region "Sleeve Faced Zipper Facing Routine"
    ''' <summary>
    ''' Wrist placement here ignores cuff style and hem shape: it always uses the
    ''' SleeveHemCir-or-Bicep half width and the Locate projection. It then adds a zipper tab rising
    ''' above the facing's top edge.
    ''' </summary>
    Friend Sub DrawSleeveFacedZipperFacing(ByVal SlvLength As Double, ByVal XOffset As Double)
        Try
            Dim Angle As Double = 0, p2 As New Point2d, p4 As New Point2d, pt5 As New Point2d, p6 As New Point2d, p7 As New Point2d, SlvWidth As Double
            Dim P01 As New Point2d, P02 As New Point2d, P03 As New Point2d, P04 As New Point2d

            'sets layer name and color
            gActiveCAD.SetLayer(-1, 124)
            gActiveCAD.SetColor(-1, colCuff)

            'LEG LENGTH FOR SEPARATION LINES
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1

            CenterBicep = -(BBicep - (Bicep / 2))
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If
            BWristPt.X = CenterBicep - dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + dHalfWrist + XOffset
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            FWristPt.Y = BWristPt.Y

            Select Case udtStyle.SleeveSeam
                Case 1, 2
                    ' Here the side lines are FacingWidth long, with no extra 2, and p6 and p7 are
                    ' left unjoined so the zipper tab can fill the gap.
                    Locate(BWristPt, BUArmPt, udtSetting.FacingWidth, p6)
                    AddLineBP(p6, BWristPt)
                    Locate(FWristPt, FUarmPt, udtSetting.FacingWidth, p7)
                    AddLineBP(p7, FWristPt)
                    AddLineBP(BWristPt, FWristPt)
                Case 3
                    '==========================================
                    'ARC WITH 1/4" SEAM Allowance
                    '==========================================
                    dpP1.X = BWristPt.X
                    dpP1.Y = BWristPt.Y + 0.25
                    ' LocatePtArc finds p6 along the underarm-to-wrist arc using FacingWidth, so
                    ' the arc is drawn only up to the facing's top edge.
                    LocatePtArc(BWristPt, dpP1, BUArmPt, udtSetting.FacingWidth, p6)
                    AddArcBP(p6, dpP1, BWristPt)
                    dpP1.X = FWristPt.X
                    dpP1.Y = FWristPt.Y + 0.25
                    LocatePtArc(FWristPt, dpP1, FUarmPt, udtSetting.FacingWidth, p7)
                    AddArcBP(p7, dpP1, FWristPt)
                    AddLineBP(BWristPt, FWristPt)
            End Select

            '==========================================
            'ZIPPER FACING TRIM
            '==========================================

            SlvWidth = LINELENGTH(FWristPt, BWristPt)
            ' Example: SlvWidth 10 and FacingWidth 2 put P01 1.5 from the back wrist and P02 3
            ' further on. If SleeveSeam is neither 1, 2 nor 3, p6 and p7 keep their newly
            ' constructed values and the tab takes its height from that p6.
            Locate(BWristPt, FWristPt, (SlvWidth / 4) - 1, P01)
            Locate(P01, FWristPt, 1 + udtSetting.FacingWidth, P02)
            P01.Y = p6.Y
            P02.Y = P01.Y
            P03.X = P01.X
            ' The tab rises 7 above the facing's top edge; P03 and P04 form its top corners.
            P03.Y = P01.Y + 7
            P04.X = P02.X
            P04.Y = P01.Y + 7
            AddLineBP(P01, P03)
            AddLineBP(P02, P04)
            AddLineBP(P03, P04)
            ' These two lines join the facing's top edge to the base of the tab on each side.
            AddLineBP(p6, P01)
            AddLineBP(P02, p7)
            LocateMid(P01, P02, P0)
            ' The centre marking starts on the hem line, below the tab, and ends 1 under the tab's
            ' top.
            P0.Y = BWristPt.Y
            P1.X = P0.X
            P1.Y = P03.Y - 1
            DrawMarkings(P0, P1)
            dpP0.X = P0.X - 0.5
            dpP0.Y = P0.Y
            dpP1.X = dpP0.X
            dpP1.Y = P03.Y - 0.5
            DrawMarkings(dpP0, dpP1)
            dpP0.X = P0.X + 0.5
            dpP0.Y = P0.Y
            dpP1.X = dpP0.X
            dpP1.Y = P03.Y - 0.5
            DrawMarkings(dpP0, dpP1)
            ' A crossbar 0.5 under the tab top joins the two side markings. The next two calls
            ' draw lines from the crossbar ends to P1, which lies 0.5 below the crossbar.
            dpP0.X = P0.X - 0.5
            dpP0.Y = P03.Y - 0.5
            dpP1.X = P0.X + 0.5
            dpP1.Y = P03.Y - 0.5
            DrawMarkings(dpP0, dpP1)
            DrawMarkings(P1, dpP0)
            DrawMarkings(P1, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, True)

            dpP0.X = FWristPt.X - 2.5
            dpP0.Y = p7.Y - 0.5
            ' The label text is the same as the hem facing's, and its position follows the front
            ' wrist and the top of p7.
            gsPieceName = "Sleeve Hem Facing"
            DrawText(dpP0, 124)
            dpP0.X = udtSetting.SleeveHemCir * 2
            dpP0.Y = 0
            SeparatePieces(124, dpP0)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
        Catch ex As Exception
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcedureName, ex)
        End Try
    End Sub
#End Region 'SLEEVE FACED ZIPPER FACING ROUTINE

End Module
