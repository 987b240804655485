' Drafts three sleeve patterns into the active CAD drawing: a darted split sleeve with separate
' back and front pieces, a short-cap sleeve, and a half-circle sleeve. Each routine derives cap,
' bicep, elbow and length values from the udtMeas, udtSetting and udtStyle structures into
' module-level fields. It then emits arcs and lines through AddArcBP and AddLineBP onto layer 119,
' or 120 for the split front. The two fitted routines also publish cap lengths in gdBCapLength and
' gdFCapLength. Every routine first sets gbShirtSleeve to False and reports exceptions to
' GeneralError under its own method name.
Imports System.Reflection
Imports CADEngineCameo
Imports CalvaNia.modStructures


Partial Module modSleeves


    ' -------------------------------------------------------------------------
    '   PURPOSE: Draw dartedsplit sleeves and cuff
    ' -------------------------------------------------------------------------
    Friend Sub DartedSplitSleeve()


        ' Front wrist end of the dart opening, set once the cuff length is known and shared by the
        ' back dart point and the front wrist line.
        Dim dpTempWrist1 As Point2d
        ' Wrist length for the whole sleeve: the hem circumference when SleeveCuff is 0, otherwise
        ' the cuff length.
        Dim BCuffLen As Double
        Try
            gbShirtSleeve = False

            ' FCapline, BCapline and CapHeight are passed here, and the next lines read all three.
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            ' Cap height is the mean capline times the CapHeight factor plus the setting; for
            ' example back 9, front 8.5, factor 0.6 and setting 0 give 8.75 × 0.6 = 5.25.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            ' Each half bicep is the horizontal leg of a right triangle with the capline as
            ' hypotenuse and Cap as height: sqrt(81 − 27.5625) ≈ 7.31 for the example above. A Cap
            ' longer than the capline gives NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' When the drafted bicep exceeds the body measurement, Elbow derives from the
            ' measurement less 1/8; otherwise it derives from the drafted bicep less 1/4. Here it
            ' only places PtB.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' The wrist sits at y = 0 and the underarm line at y = SleeveLength. The cap apex is
            ' at SlvLength on the x = 0 centre, with back points at negative x and front points at
            ' positive x.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth


            'get Cap
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            ' Cap1 comes from the back underarm point at 7/8 of the back bicep, the apex guide at
            ' x = −Bicep/8, and a distance of BBicep/8.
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
            ' Cap2 is the intersection of the line PtA–PtB, from mid back bicep to the elbow
            ' level, with the back cap guide PtC–PtD. It is then offset by −0.25 relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            ' Cap3 uses the same back guide in the opposite direction, starting from the apex end
            ' at distance Bicep/8.
            Distance = Bicep / 8

            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            ' On the front, the guide runs from 3/4 of the front bicep to x = Bicep/8 at the apex.
            ' Cap4 lies at FBicep/4 from the underarm end and Cap5 at Bicep/8 from the apex end.
            Distance = FBicep / 4

            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8


            Locate(dpP0, dpP1, Distance, Cap5)

            Select Case udtStyle.SleeveCuff

                Case 0
                    BCuffLen = udtSetting.SleeveHemCir

                Case Else
                    BCuffLen = udtSetting.SleeveCuffLength

            End Select


            Dim dTempBackDartWidth As Double = 0.0
            Dim dpTemp1 As Point2d = New Point2d()


            ' The back dart width is an eighth of the cuff. With BCuffLen 8, the width is 1 and
            ' dHalfWrist is 5, which only the front wrist keeps.
            dTempBackDartWidth = (BCuffLen / 8)
            dHalfWrist = ((BCuffLen / 2) + (dTempBackDartWidth))

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            ' Adding Back Left Wrist Pt
            BWristPt.X = -(dHalfWrist)
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            'Adding Sleeve Pts
            FWristPt.X = (dHalfWrist)
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'Setting Layer and Color for Back Left Cap Curve
            gActiveCAD.SetLayer(-1, 119)
            ' Layer 119 with colSleeve carries the back piece; the front piece follows on layer
            ' 120 with colUSleeve. Seams and separation work per layer.
            gActiveCAD.SetColor(-1, colSleeve)
            ' Back Arm

            'Adding Back Right Arc
            dpP1.X = -(BBicep - 0.25)
            ' The back cap begins with an arc from the underarm through a point 0.25 inside to
            ' Cap1. Its length BCap1 is the first of three parts summed into gdBCapLength.
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)


            'Adding Back Right Line
            dpP0.X = Cap2.X + 0.23
            ' Cap2 shifted right by 0.23 is the shared apex of the back cap line, both dart lines
            ' and the upper cap leg. The same offset is rebuilt each time so that these lines
            ' meet.
            dpP0.Y = Cap2.Y
            AddLineBP(Cap1, dpP0)

            BCap2 = LINELENGTH(Cap1, dpP0)

            ' The ease mark, and the notch marks further down, are skipped when ArmholeType is 3.
            If udtStyle.ArmholeType <> 3 Then
                'Adding Back Arm Ease Marking
                Locate(Cap1, Cap3, 1.5, dpEasePt)
                EaseCircleMarking(dpEasePt)
            End If


            'Adding Back Bottom
            BWristPt.X = BElbowPt.X - 0.5
            ' The X set just above replaces the dHalfWrist placement, so the back wrist sits half
            ' a unit outside the back elbow point.
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength


            'Adding Back Right Arc
            AddArcBP(BUArmPt, BElbowPt, BWristPt)



            'Adding Back Wrist Line 
            dpTemp1.X = BWristPt.X + (BCuffLen) / 4
            dpTemp1.Y = BWristPt.Y


            ' The back wrist line covers a quarter of the cuff. With BElbow 6 and BCuffLen 8, it
            ' runs from x = −6.5 to −4.5.
            AddLineBP(BWristPt, dpTemp1)


            ' The front wrist line covers three quarters of the cuff; with FWristPt.X at 5 it ends
            ' at x = −1. The 3.5 gap to the back wrist end is the dart opening at the hem.
            dpTempWrist1.X = FWristPt.X - (BCuffLen * 0.75)
            dpTempWrist1.Y = FWristPt.Y


            ' The dart point takes its X from LocateMid1 of the two wrist ends, and its Y is
            ' forced up to elbow level.
            DartPoint = LocateMid1(dpTemp1, dpTempWrist1)
            DartPoint.Y = BElbowPt.Y


            AddLineBP(dpTemp1, DartPoint)

            'Dart in Back for Flounce and Ruffle
            Select Case udtStyleText.SleeveTreatment
                ' For the back inset treatments the dart point is marked, and gdDartLength holds
                ' only the lower dart leg.
                Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"

                    CircleMarking(DartPoint)
                    gdDartLength = LINELENGTH(DartPoint, dpTemp1)
            End Select


            'Flounce and Ruffel Sleeve when stitched together should be wider than the length required only for the
            'treatment pieces

            Select Case udtStyleText.SleeveTreatment

                Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset", "Dart Seam Flounce", "Dart Seam Ruffle"
                    ' A mark one unit up the lower dart leg, repeated on the front leg, serves
                    ' every treatment that gets a sleeve treatment piece.
                    Locate(dpTemp1, DartPoint, 1.0, dpP1)
                    CircleMarking(dpP1)

            End Select

            ' adding back left dart lines 
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddLineBP(DartPoint, dpP1)

            Select Case udtStyleText.SleeveTreatment
                Case "Dart Seam Flounce", "Dart Seam Ruffle"

                    LegLength = LINELENGTH(DartPoint, dpTemp1)
                    ' For dart seam treatments the dart length runs through the dart point up to
                    ' the shifted Cap2, covering both legs.
                    gdDartLength = LegLength + LINELENGTH(DartPoint, dpP1)
            End Select


            dpP2.X = BWristPt.X + 1.5
            dpP2.Y = BElbowPt.Y + 1
            dpP1.X = BWristPt.X + 1.5
            ' The back piece grainline sits 1.5 inside the back wrist, from one above elbow level
            ' to one below the underarm.
            dpP1.Y = UArmLength - 1
            DrawGrainline(dpP2, dpP1)

            '------------------------------------------
            'FRONT SLEEVE
            '-------------------------------------------

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            AddArcBP(FUarmPt, FElbowPt, FWristPt)

            'Adding Front Wrist Line
            AddLineBP(FWristPt, dpTempWrist1)

            ' gdFinWrist receives the full cuff length, which the back and front wrist lines share
            ' as 1/4 and 3/4.
            gdFinWrist = BCuffLen


            AddLineBP(dpTempWrist1, DartPoint)

            Select Case udtStyleText.SleeveTreatment
                Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"

                    CircleMarking(DartPoint)
            End Select


            Select Case udtStyleText.SleeveTreatment

                Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset", "Dart Seam Flounce", "Dart Seam Ruffle"
                    Locate(dpTempWrist1, DartPoint, 1.0, dpP1)
                    CircleMarking(dpP1)

            End Select

            ' adding front left dart lines 
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddLineBP(DartPoint, dpP1)

            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y

            AddLineBP(dpP0, Cap3)
            ' LegLength is reused here for the upper cap leg, after any dart seam value has
            ' already gone into gdDartLength. It becomes part of BCap3.
            LegLength = LINELENGTH(dpP0, Cap3)

            'adding leg of back cap
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)
            ' BCap3 is the apex arc plus that leg. With BCap1 and BCap2 it gives the full back cap
            ' length.
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
            gdBCapLength = BCap1 + BCap2 + BCap3


            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap5)
            ' The front cap mirrors the back: an apex arc via +0.25 to Cap5, a straight line to
            ' Cap4, then an arc to the front underarm.
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            'Setting Front Cap Length to Global 
            gdFCapLength = FCap1 + FCap2 + FCap3


            ' Princess style does not have Ease
            If udtStyle.ArmholeType <> 3 Then
                ' Marking Cap 
                EaseCircleMarking(Cap4)

                ' The notch sits where the measured distance from the underarm reaches gdFArmBot.
                ' It lies gdFArmBot − FCap3 along Cap4→Cap5; for example 4 − 3 places it 1 from
                ' Cap4.
                Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                FilledRectangleMarking(dpP1)
            End If

            If udtStyle.ArmholeType <> 3 Then
                dpP0.X = Cap2.X + 0.23
                dpP0.Y = Cap2.Y

                ' The back notch works the same way from Cap1 along the cap line, using gdBArmBot
                ' less the first back arc.
                Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
                FilledCircleMarking(P0)
            End If
            'Marking the Grainline on the Sleeve
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            ' The main grainline and the top notch both sit at x = −CapDiff, the value
            ' CalcSleeveCapDiff supplies from both underarm points and the apex height.
            dpP0.X = -CapDiff
            dpP0.Y = (BWristPt.Y) + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            'Adding Front and Back Front Hem Notch
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)


            'DrawSleeve Name
            dpP0.X = -1
            dpP0.Y = (SlvLength - 3)
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve Front"
            DrawText(dpP0, 120)

            dpP0.X = Cap1.X
            dpP0.Y = Cap2.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve Back"
            DrawText(dpP0, 119)


            ' sleeve seaming
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If
            'Add Separation Lines
            dpP0.X = -3
            dpP0.Y = 0
            ' Layer 119, the back piece, is handed to SeparatePieces with the point (−3, 0).
            SeparatePieces(119, dpP0)

            Select Case udtStyleText.SleeveTreatment

                Case "Dart Seam Flounce", "Dart Seam Ruffle", "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
                    ' The five treatment styles also draw their treatment piece, with XOffset
                    ' reset to 0.
                    XOffset = 0
                    DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)
            End Select

        Catch ex As Exception
            ' The method name read through reflection labels the error report. The routine then
            ' exits, leaving whatever was already drawn.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
            Return
        End Try

    End Sub

    ' -------------------------------------------------------------------------
    '   PURPOSE: Draw modSleeves with Short Capline
    ' -------------------------------------------------------------------------
    Friend Sub ShortCapSleeve()
        Try

            gbShirtSleeve = False

            ' The short cap builds its caplines directly from the armhole lengths plus ease.
            FCapline = gdFArmLength + udtSetting.SleeveCapEase  ' long slv
            BCapline = gdBArmLength + udtSetting.SleeveCapEase  ' long slv
            ' The cap height factor depends on armhole type, 0.4, 0.2 or 0.6, and each is reduced
            ' by gdCapIncrement.
            Select Case udtStyle.ArmholeType
                Case 2 ' COMFORT
                    CapHeight = 0.4 - gdCapIncrement
                Case 3 ' REGULAR
                    CapHeight = 0.2 - gdCapIncrement
                Case Else ' FITTED
                    CapHeight = 0.6 - gdCapIncrement
            End Select

            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' The cap is lowered by 0.5 only after the biceps are computed. The bicep widths come
            ' from the full height, while the apex is drawn 0.5 lower.
            Cap = Cap - 0.5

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
            ' Half the drafted bicep is stored in dHalfWrist.
            dHalfWrist = (Bicep / 2)

            'get Cap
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
            ' The front hem end is Cap4 itself, so the sleeve stops at cap level and has no
            ' underarm seam.
            FWristPt.X = Cap4.X
            FWristPt.Y = Cap4.Y

            MidHem.X = 0
            MidHem.Y = FWristPt.Y + 0.5

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' Back Arm
            dpP0.X = 0
            dpP0.Y = FWristPt.Y
            ' The back hem end is where the back cap line Cap3–Cap1 crosses the horizontal through
            ' FWristPt.
            FindInt(Cap3, Cap1, FWristPt, dpP0, BWristPt)

            AddLineBP(BWristPt, Cap3)
            BCap2 = LINELENGTH(BWristPt, Cap3)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            ' Only the cap line and the apex arc form the back cap length here.
            gdBCapLength = BCap2 + BCap3

            ' The back top mark lies gdBArmTop − BCap3 beyond Cap3, toward the hem.
            Locate(Cap3, BWristPt, gdBArmTop - BCap3, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            ' The front top mark is placed on the apex arc using gdFArmTop.
            LocatePtArc(dpP0, dpP1, Cap5, gdFArmTop, P0)
            FilledRectangleMarking(P0)


            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            gdFCapLength = FCap1 + FCap2

            ' Front Arm
            AddArcBP(BWristPt, MidHem, FWristPt)

            ' The hem arc above runs from the back hem through MidHem, 0.5 above the hem line at
            ' centre, to the front hem. With CapDiff at zero, the grainline and notch sit on x =
            ' 0.
            CapDiff = 0.0

            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' Adding Front and Back Front Hem Notch
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = (SlvLength - 1)
            ' The short sleeve is one piece on layer 119, so only that layer gets seams.
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

        Catch ex As Exception
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
            Return
        End Try

    End Sub

    ' -------------------------------------------------------------------------
    '   PURPOSE: Draw half circle sleeve
    ' -------------------------------------------------------------------------
    Friend Sub HalfCircleSleeve()

        Try
            gbShirtSleeve = False

            Dim SlvLen As Double = 0
            Dim BSleeveCir As Double = 0

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            'Guide lines

            BSleeveCir = (gdFArmLength + gdBArmLength) / (Math.PI * 2) * 2

            ' BSleeveCir is the combined armhole length divided by π, the radius of a half circle
            ' whose arc equals the armhole; an armhole of 18 gives about 5.73.
            SlvLen = udtSetting.SleeveLength

            '1st Arc

            dpP0.X = -BSleeveCir
            dpP0.Y = SlvLen
            dpP1.X = 0
            dpP1.Y = SlvLen - BSleeveCir
            dpP2.X = BSleeveCir
            dpP2.Y = SlvLen

            ' The inner arc passes through (±r, SlvLen) and (0, SlvLen − r), so it is a half
            ' circle centred on (0, SlvLen).
            AddArcBP(dpP0, dpP1, dpP2)

            '1st Outside length
            dpP0.X = -BSleeveCir
            dpP0.Y = SlvLen
            dpP1.X = -(BSleeveCir + SlvLen)
            dpP1.Y = SlvLen

            AddLineBP(dpP0, dpP1)



            dpP0.X = BSleeveCir
            dpP0.Y = SlvLen

            dpP1.X = BSleeveCir + SlvLen
            dpP1.Y = SlvLen

            ' Each side line extends the arc ends outward by the sleeve length.
            AddLineBP(dpP0, dpP1)

            '2nd Arc
            dpP0.X = -(BSleeveCir + SlvLen)
            dpP0.Y = SlvLen
            dpP1.X = 0
            dpP1.Y = -BSleeveCir
            dpP2.X = SlvLen + BSleeveCir
            dpP2.Y = SlvLen

            ' The outer arc is concentric with radius r + SlvLen, since (0, −r) lies that far
            ' below the centre. The piece is a half ring whose width is the sleeve length.
            AddArcBP(dpP0, dpP1, dpP2)


            dpP0.X = 5
            dpP0.Y = SlvLen - 10

            gsPieceName = "Half Circle Sleeve"

            ' The label is placed at (5, SlvLen − 10) with DrawStyleText, unlike the DrawText used
            ' by the other pieces.
            DrawStyleText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

        Catch ex As Exception
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
            Return
        End Try

    End Sub

End Module
