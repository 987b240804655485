' Drafts sleeve pattern pieces into the active CAD drawing: a three-panel ruched sleeve, a
' gathered chemise rectangle, a one-piece puffed-cap sleeve spread at the cap, and an underarm
' gusset. Each routine sets a layer and colour, builds points in shared module-level variables,
' draws lines and arcs, adds markings and a label, and adds seam allowances when SeamAll is
' positive. The cap routines work in a frame where X=0 is the cap centre, the back lies on the
' negative side and the wrist sits at Y=0. They publish measured values such as gdBCapLength,
' gdFCapLength and gdCapDiff to globals for later steps. The gusset is sized from gdFArmBot and
' gdBArmBot, so those must be set before it runs.
Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modMarkings
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modCalculations
Imports CalvaNia.modText
Imports CalvaNia.modLists
Imports CalvaNia.modDialogues
Imports CalvaNia.modLayerConstants
Partial Module modSleeves

    ''' <summary>
    ''' Drafts the ruched sleeve as three panels: back on layer 119, mid on 120 and front on 101.
    ''' They share the Cap3 and Cap5 cap points and the wrist fold points, so neighbouring panels
    ''' are drawn on common edges until SeparatePieces moves the back and front apart at the end.
    ''' Any exception goes to GeneralError with the method name.
    ''' </summary>
    Friend Sub RuchedSleeve()
        Dim WristFold As New Point2d
        Dim WristFold1 As New Point2d
        Try
            gbShirtSleeve = False
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the mean capline length scaled by the CapHeight ratio, plus the
            ' setting's extra cap height. Example: FCapline 7.5, BCapline 10, CapHeight 0.64 and
            ' SleeveCapHeight 0.4 give 8.75*0.64+0.4 = 6.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each half bicep is the horizontal leg of a right triangle whose hypotenuse is the
            ' capline and whose height is Cap. With the numbers above, BBicep = sqrt(100-36) = 8
            ' and FBicep = sqrt(56.25-36) = 4.5, so Bicep = 12.5. If Cap exceeds a capline,
            ' Math.Sqrt returns NaN and every point built from it is NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' When the drafted bicep is wider than the measured one, Elbow is set an eighth inch
            ' under the measurement; otherwise it is a quarter inch under the drafted bicep. It
            ' only places the guide point PtB.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The vertical frame has the wrist at Y=0, the underarm line at UArmLength and the cap
            ' top at SlvLength.
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' CenterBicep is the bicep midpoint measured from X=0. With BBicep 8 and Bicep 12.5 it
            ' is -(8-6.25) = -1.75, which centres the wrist under the bicep rather than under the
            ' cap top.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = udtSetting.SleeveHemCir / 2
            '### Cap Construction ####################################################
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = (BBicep / 8)
            Locate(dpP0, dpP1, Distance, Cap1)
            '
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -1 / 4, Cap2)
            '
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)
            '
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            '
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            '### Pattern Points ######################################################
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            '###########################################################################
            BWristPt.X = CenterBicep - dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            '
            FWristPt.X = CenterBicep + dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            '###########################################################################
            Locate(BWristPt, FWristPt, udtSetting.SleeveHemCir / 3, WristFold)
            Locate(FWristPt, BWristPt, udtSetting.SleeveHemCir / 3, WristFold1)
            '###########################################################################
            '############## BACK SLEEVE
            '###########################################################################
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            '
            dpP1.X = BUArmPt.X + 1 / 4
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            '
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)
            '
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            '
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            '
            AddLineBP(BUArmPt, BWristPt)
            ' The edges Cap3 to WristFold and Cap5 to WristFold1 are drawn again on the mid layer,
            ' so the mid panel shares them with the side panels.
            AddLineBP(Cap3, WristFold)
            AddLineBP(BWristPt, WristFold)
            '###########################################################################
            '
            dpP0.X = P0.X
            dpP0.Y = SlvLength - 4
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            '
            dpP0.X = dpP0.X - 2
            dpP0.Y = SlvLength - 6
            gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
            DrawText(dpP0, 119)
            '###########################################################################
            '############## U-ARM
            '###########################################################################
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            '
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            '
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)
            '
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -1 / 4
            dpP1.Y = SlvLength
            ' Two arcs from the cap centre complete the cap. The back arc to Cap3 gives BCap3,
            ' which closes gdBCapLength = BCap1+BCap2+BCap3. The front arc to Cap5 gives FCap1,
            ' the first part of the front length.
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3
            '
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 1 / 4
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            '
            P0.X = WristFold.X
            P0.Y = WristFold.Y - SlvLength
            P1.X = WristFold1.X
            P1.Y = WristFold1.Y - SlvLength
            AddLineBP(Cap3, P0)
            AddLineBP(Cap5, P1)
            AddLineBP(P0, P1)
            '##########################################################################
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            '
            If udtStyle.ArmholeType = 3 Then
                gdCapDiff = 0
            End If
            '
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Mid Sleeve"
            DrawText(dpP0, 120)
            '###########################################################################
            '############## FRONT SLEEVE
            '###########################################################################
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)
            '
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            '
            EaseCircleMarking(Cap4)
            '
            dpP1.X = FUarmPt.X - 1 / 4
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            '
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            '
            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(Cap5, WristFold1)
            AddLineBP(FWristPt, WristFold1)
            '##########################################################################
            dpP0.X = dpP1.X
            dpP0.Y = SlvLength - 4
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            '
            dpP0.Y = SlvLength - 6
            gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"
            DrawText(dpP0, 101)
            '
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
            '
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(119, dpP0)
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The chemise sleeve is a gathered rectangle. Its width is the bicep measurement times the
    ''' gather ratio, its length is SleeveLength, and the edge at Y=0 bows 2 inches outward at its
    ''' centre. There is no Try block here, so an error reaches the caller.
    ''' </summary>
    Friend Sub ChemiseSleeve()
        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
        '
        P0.X = 0 : P0.Y = 0
        P1.X = udtMeas.Bicep * udtSetting.SleeveGathers : P1.Y = 0
        P2.X = 0 : P2.Y = udtSetting.SleeveLength
        P3.X = P1.X : P3.Y = P2.Y
        '
        P4.X = P1.X / 2 : P4.Y = -2
        LocateMid(P0, P4, P5)
        dpP0.X = P4.X - 1 / 4
        dpP0.Y = P4.Y
        AddArcBP(P5, dpP0, P4)
        dpP0.X = P0.X + 1 / 4
        dpP0.Y = P0.Y
        AddArcBP(P5, dpP0, P0)
        '
        LocateMid(P1, P4, P5)
        dpP0.X = P4.X + 1 / 4
        dpP0.Y = P4.Y
        AddArcBP(P4, dpP0, P5)
        dpP0.X = P1.X - 1 / 4
        dpP0.Y = P1.Y
        AddArcBP(P5, dpP0, P1)
        '
        AddLineBP(P0, P2)
        AddLineBP(P2, P3)
        AddLineBP(P1, P3)
        '
        dpP0.X = P0.X : dpP0.Y = P2.Y / 2
        dpP1.X = P1.X : dpP1.Y = dpP0.Y
        DrawMarkings(dpP0, dpP1)
        '
        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y
        RectangleMarking(dpP0)
        '
        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y - 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)
        '
        gdSleeveOverarmLength = P2.Y
        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
    End Sub

    ''' <summary>
    ''' The puffed-cap sleeve is a single piece. A plain cap is drafted first; then the back points
    ''' are rotated about a pivot under Cap2 and the front points about one under Cap4, spreading
    ''' the cap for gathers, and the cap top is raised 2 inches.
    ''' </summary>
    Friend Sub PuffedCapSleeve()
        Try
            gbShirtSleeve = False
            ' The caplines come directly from the armhole lengths and the cap ratio is 0.7 less
            ' gdCapIncrement, with no SleeveCapHeight added. SlvLength also adds ShoulderHeight.
            FCapline = gdFArmLength : BCapline = gdBArmLength
            CapHeight = 0.7 - gdCapIncrement
            Cap = ((BCapline + FCapline) / 2) * CapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            '### Cap Construction ####################################################
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = (BBicep / 8)
            Locate(dpP0, dpP1, Distance, Cap1)
            '
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -1 / 4, Cap2)
            '
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)
            '
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            '
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            '### Pattern Points ######################################################
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            ' dHalfWrist is read but not assigned in this method, so the wrist width depends on
            ' the value already held in that shared variable.
            BWristPt.X = -dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            '
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            '###########################################################################
            Gathers = (gdBArmTop + gdFArmTop) * udtSetting.SleeveGathers
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4
            Locate(FUarmPt, FWristPt, 1, FWristPt)
            Locate(BUArmPt, BWristPt, 1, BWristPt)
            ' After Locate repositions them from the underarm points, each wrist point is pulled
            ' an eighth inch toward the centre.
            FWristPt.X = FWristPt.X - 1 / 8
            BWristPt.X = BWristPt.X + 1 / 8
            '
            LinePt(BWristPt, BUArmPt, 1 / 2, -gdRAngle, MidHem)
            MidHem.Y = MidHem.Y - 0.1
            '
            Pivot1.X = Cap2.X
            Pivot1.Y = 0
            Pivot2.X = Cap4.X
            Pivot2.Y = 0
            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)
            '###########################################################################
            '############## BACK SLEEVE
            '###########################################################################
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            '
            LegLength = LINELENGTH(Pivot1, BUArmPt)
            LinePt(Pivot1, BUArmPt, LegLength, DartAngle * 1.5, BUArmPt)
            LegLength = LINELENGTH(Pivot1, Cap1)
            LinePt(Pivot1, Cap1, LegLength, DartAngle * 1.5, Cap1)
            '
            dpP1.X = BUArmPt.X + 1 / 4
            dpP1.Y = BUArmPt.Y + 0.1
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(Pivot1, Cap2)
            LinePt(Pivot1, Cap2, LegLength, DartAngle * 1.5, Cap2)
            LegLength = LINELENGTH(Pivot1, Cap3)
            LinePt(Pivot1, Cap3, LegLength, DartAngle * 1.5, Cap3)

            '
            AddLineBP(Cap1, Cap3)
            ' The back balance marking uses the same remainder rule as the ruched sleeve, applied
            ' to the rotated points.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            '
            dpP0.X = 0
            ' The cap-top arcs start 2 inches above SlvLength, adding height for the puff.
            dpP0.Y = SlvLength + 2
            dpP1.X = -1 / 4
            dpP1.Y = SlvLength + 2
            AddArcBP(dpP0, dpP1, Cap3)
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = 1 / 4
            dpP1.Y = SlvLength + 2
            '
            LegLength = LINELENGTH(Pivot2, Cap5)
            LinePt(Pivot2, Cap5, LegLength, -(DartAngle * 1.5), Cap5)
            AddArcBP(dpP0, dpP1, Cap5)
            '
            LegLength = LINELENGTH(Pivot2, Cap4)
            LinePt(Pivot2, Cap4, LegLength, -(DartAngle * 1.5), Cap4)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            '
            LegLength = LINELENGTH(Pivot2, FUarmPt)
            LinePt(Pivot2, FUarmPt, LegLength, -(DartAngle * 1.5), FUarmPt)
            dpP1.X = FUarmPt.X - 1 / 4
            dpP1.Y = FUarmPt.Y + 0.1
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap4)
            '
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            ' The wrist points rotate with their sides. The front wrist is then set level with the
            ' back, so the hem arc ends match.
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -(DartAngle * 1.5), FWristPt)
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)
            FWristPt.Y = BWristPt.Y
            '
            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)
            AddArcBP(BWristPt, MidHem, FWristPt)
            '##########################################################################
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = MidHem.Y + 1
            DrawGrainline(dpP0, dpP1)
            '
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = 0
            dpP1.Y = SlvLength + 2 - 1 / 4
            ' The centre notch is a quarter inch deep at the raised cap top.
            DrawNotch(dpP0, dpP1)
            '
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)
            '
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If
            '
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The gusset is a lens between two arcs that bow 1.5 inches above and below a chord. It is
    ''' sized so the arc length equals gdFArmBot + gdBArmBot.
    ''' </summary>
    Friend Sub SleeveGusset()
        Dim LegLength As Double
        Dim ArcPoint As New Point2d
        Dim LineStart As New Point2d
        Dim LineEnd As New Point2d
        Dim HalfHemArcPoint As New Point2d
        '###########################################################################
        '############## SLEEVE GUSSET
        '#---------------------------------------------------------------------------
        gActiveCAD.SetLayer(-1, 128)
        gActiveCAD.SetColor(-1, colSleeveGusset)
        '###########################################################################
        LegLength = 3
        LineStart.X = 0 : LineStart.Y = 0
        LineEnd.X = gdFArmBot + gdBArmBot : LineEnd.Y = 0
        '
        ArcPoint.X = (gdFArmBot + gdBArmBot) / 2 : ArcPoint.Y = LegLength / 2
        HalfHemArcPoint.X = ArcPoint.X : HalfHemArcPoint.Y = -(LegLength / 2) 'Bottom arc
        '
        LocatePtArc(LineStart, ArcPoint, LineEnd, gdFArmBot + gdBArmBot, LineEnd)
        LineEnd.Y = LineStart.Y
        AddArcBP(LineStart, ArcPoint, LineEnd)
        AddArcBP(LineStart, HalfHemArcPoint, LineEnd)
        '
        LocatePtArc(LineStart, ArcPoint, LineEnd, gdBArmBot, P0)
        CircleMarking(P0)
        LocatePtArc(LineStart, HalfHemArcPoint, LineEnd, gdBArmBot, P0)
        CircleMarking(P0)
        FilledCircleMarking(LineStart)
        FilledRectangleMarking(LineEnd)
        '
        dpP0.X = ArcPoint.X - 1
        dpP0.Y = 0.5
        gsPieceName = "Sleeve Gusset"
        DrawText(dpP0, 128)
        DrawBiasGrainline(ArcPoint, HalfHemArcPoint, -gd45Angle)
        If udtSetting.SeamAll > 0 Then AddSeams(128, colSleeveGusset, True)
        ' Sleeve style 16 gives the gusset an X offset of 22 instead of 8 when it is separated.
        Select Case udtStyle.SleeveStyle
            Case 16
                dpP0.X = 22
                dpP0.Y = 0
            Case Else
                dpP0.X = 8
                dpP0.Y = 0
        End Select
        SeparatePieces(128, dpP0)
    End Sub
End Module
