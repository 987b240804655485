' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modCalculations
Imports AltaTia.modCameo
Imports AltaTia.modDefaultsStructures
Imports AltaTia.modDialogues
Imports AltaTia.modErrorCodes
Imports AltaTia.modFunctionCalls
Imports AltaTia.modGlobals
Imports AltaTia.modLayerConstants
Imports AltaTia.modLists
Imports AltaTia.modMarkings
Imports AltaTia.modStructures
Imports AltaTia.modText
Imports CADEngineCameo
Imports CameoDataClasses
Imports System.Math
Imports System.Reflection
Imports VB = Microsoft.VisualBasic

Partial Module modSleeves

	Dim dpP0, dpP1, dpP2, dpEasePt, FUarmPt, BUArmPt, FElbowPt, BElbowPt, FWristPt, BWristPt, _
		Cap0, TopCap As Point2d
	Dim BCap1, BCap2, BCap3, FCap1, FCap2, FCap3, _
		UArmLength, CapDiff, SlvLength, Distance, BCapline, FCapline, FBicep, BBicep, _
		Bicep, Cap, BElbow, FElbow, dHalfWrist, Elbow, _
		ShldElbow, CenterBicep As Double
    Dim LegLength As Double
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d
    Dim bReturnVal As Boolean = False        'Official Point
    Dim Int1 As modStructures.Point2d
    Dim dAngle As Double
    Dim Int2 As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim GAmount As Double
    Dim XOffset As Double
    Dim Gathers As Double
    Dim MidWrist As modStructures.Point2d
    Dim FCapInt As modStructures.Point2d
    Dim BCapInt As modStructures.Point2d
    Dim FCapUnderInt As modStructures.Point2d
    Dim BCapUnderInt As modStructures.Point2d
    Dim FElbowUnderInt As modStructures.Point2d
    Dim BElbowUnderInt As modStructures.Point2d
    Dim FWristUnderInt As modStructures.Point2d
    Dim BWristUnderInt As modStructures.Point2d
    Dim MidBBicep As modStructures.Point2d
    Dim MidFBicep As modStructures.Point2d
    Dim MidBElbow As modStructures.Point2d
    Dim MidFElbow As modStructures.Point2d
    Dim Pivot1 As modStructures.Point2d
    Dim Pivot2 As modStructures.Point2d
    Dim Pivot3 As modStructures.Point2d
    Dim DartBottom As modStructures.Point2d
    Dim MidHem As modStructures.Point2d
    Dim PtA As modStructures.Point2d
    Dim PtB As modStructures.Point2d
    Dim PtD As modStructures.Point2d
    Dim PtC As modStructures.Point2d
    Dim Cap1 As modStructures.Point2d
    Dim Cap2 As modStructures.Point2d
    Dim Cap3 As modStructures.Point2d
    Dim Cap4 As modStructures.Point2d
    Dim Cap5 As modStructures.Point2d
    Dim Cap6 As modStructures.Point2d
    Dim CapHeight As Double
    Dim TopNotch As modStructures.Point2d
    Dim DartAngle As Double
    Dim Ph0 As modStructures.Point2d
    Dim Ph1 As modStructures.Point2d
    Dim Ph2 As modStructures.Point2d
    Dim Ph3 As modStructures.Point2d
    Dim Ph4 As modStructures.Point2d
    Dim BUarmLength1 As Double
    Dim BUarmLength2 As Double
    Dim UpperBCap1 As Double
    Dim UpperBCap2 As Double
    Dim ScalePoint As modStructures.Point2d
    Dim CapLength As Double
    Dim ArmLength As Double
    Dim FVOffset As Double

    ''' <summary>
    ''' Draws a back, mid and front sleeve on layers 119, 120 and 101. Y runs up from the wrist line
    ''' at 0 to the cap top at SlvLength; back points have negative X and front points positive X.
    ''' Errors go to GeneralError and do not reach the caller.
    ''' </summary>
    Friend Sub RuchedSleeve()
        Dim WristFold As New Point2d
        Dim WristFold1 As New Point2d
        Try
            gbShirtSleeve = False
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' The cap height is a fraction of the average capline plus a fixed extra. Example:
            ' caplines of 9 back and 8 front, a fraction of 0.6 and no extra give 8.5 × 0.6 = 5.1.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each capline is the hypotenuse over the cap height, so the bicep half is the other
            ' leg. In the example that is sqrt(81 − 26.01) ≈ 7.42 back and sqrt(64 − 26.01) ≈ 6.16
            ' front. Cap must stay below both caplines, because Math.Sqrt of a negative number
            ' returns NaN rather than throwing.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Elbow only places PtB for the cap construction. It stays 1/8 under the measured
            ' bicep when the drafted bicep is wider, and is otherwise 1/4 under the drafted bicep.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' This equals (FBicep − BBicep) / 2, the midpoint of the bicep line, about −0.63 in
            ' the example. The wrist is centred on it, not on X = 0.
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
            ' UArmLength equals SleeveLength, so both wrist points land on Y = 0.
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            '
            FWristPt.X = CenterBicep + dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            '###########################################################################
            Locate(BWristPt, FWristPt, udtSetting.SleeveHemCir / 3, WristFold)
            ' Each fold point sits a third of the hem circumference in from one wrist end, and the
            ' mid piece's hem runs between them.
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
            ' BCap1 and BCap2 are summed into gdBCapLength further down, once BCap3 is measured in
            ' the mid-sleeve section.
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            '
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)
            '
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            '
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            ' The mark is placed so that its distance from the underarm, round the arc and then
            ' along Cap1–Cap3, equals gdBArmBot. The back grainline reads P0 before the mid
            ' section overwrites it.
            FilledCircleMarking(P0)
            '
            AddLineBP(BUArmPt, BWristPt)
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
            ' The notch uses the CapDiff just computed, so resetting gdCapDiff below does not move
            ' it.
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)
            '
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -1 / 4
            dpP1.Y = SlvLength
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
            ' The mid piece's lower edge sits SlvLength below the wrist line. The piece therefore
            ' runs from Y = SlvLength to Y = −SlvLength, twice the cap-top-to-wrist length.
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
                ' Only armhole type 3 clears the global; other types keep whatever value it
                ' already held.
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
            ' This must come after FCap3; FCap1 was measured on the mid piece.
            gdFCapLength = FCap1 + FCap2 + FCap3
            '
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            ' dpP1 now holds the front matching mark, gdFArmBot from the underarm, and the
            ' grainline and label below take their X from it.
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
            ' Seams are added before the pieces move. The back goes 6 left, the front 6 right, and
            ' the mid piece stays put.
            SeparatePieces(119, dpP0)
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub PetalSleeve()

        Dim PtT1 As Point2d = Nothing
        Dim PtT2 As Point2d = Nothing
        Dim PtT3 As Point2d = Nothing

        Try

            gbShirtSleeve = False

            FCapline = gdFArmLength + udtSetting.SleeveCapEase + 0.15
            BCapline = gdBArmLength + udtSetting.SleeveCapEase + 0.15
            CapHeight = 0.7 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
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

            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            'back cap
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

            'find bicep pts
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            ' In this style both wrist points sit at y = 0, the hem line.
            BWristPt.X = -dHalfWrist
            BWristPt.Y = 0

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = dHalfWrist
            FWristPt.Y = 0

            ' This draws the back piece on layer 119. The front is drawn afterwards on layer 120.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' PtT1 is 1.5 from the back underarm toward the wrist, then moved 0.5 toward the
            ' centre. It is one end of the petal edge.
            Locate(BUArmPt, BWristPt, 1.5, PtT1)
            PtT1.X = PtT1.X + 0.5

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            ' FCap1 is measured here without drawing, only to decide where PtT2 falls.
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            ' PtT2 sits 3.5 from the cap top along the front seam. If the top arc is shorter than
            ' 3.5, the rest is taken along Cap5 to Cap4; for example, an arc of 2 leaves 1.5.
            ' Otherwise PtT2 lies on the arc itself.
            If FCap1 < 3.5 Then
                Locate(Cap5, Cap4, 3.5 - FCap1, PtT2)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength
                LocatePtArc(dpP0, dpP1, Cap5, 3.5, PtT2)
            End If

            ' PtT3 sits 5 below the cap top on the centre line. It is the middle point of the
            ' petal edge.
            PtT3.X = 0
            PtT3.Y = SlvLength - 5

            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3

            ' The petal edge runs from the back seam, through PtT3, to PtT2 on the front cap.
            AddArcBP(PtT1, PtT3, PtT2)
            AddLineBP(BUArmPt, PtT1)

            ' This test must match the one that placed PtT2, so that the cap outline stops exactly
            ' at PtT2.
            If FCap1 < 3.5 Then
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, Cap5)
                AddLineBP(Cap5, PtT2)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = 0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, PtT2)
            End If

            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4.5
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Back Sleeve"
            DrawText(dpP0, 119)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' This mirrors the back: 1.5 from the front underarm toward the wrist, then 0.5 toward
            ' the centre.
            Locate(FUarmPt, FWristPt, 1.5, PtT2)
            PtT2.X = PtT2.X - 0.5

            ' This uses BCap3 from the back piece, so the back must be drawn first. PtT1 ends up
            ' 3.5 from the cap top along the back seam: on the top arc when BCap3 is at least 3.5,
            ' otherwise the remaining distance further on from Cap3.
            If BCap3 < 3.5 Then
                LocatePtArc(Cap3, Cap2, Cap1, 3.5 - BCap3, PtT1)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength
                LocatePtArc(dpP0, dpP1, Cap3, 3.5, PtT1)
            End If

            PtT3.X = 0
            PtT3.Y = SlvLength - 5

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            AddArcBP(PtT2, PtT3, PtT1)

            dpP0.X = FBicep
            dpP0.Y = SlvLength - Cap

            AddLineBP(FUarmPt, PtT2)

            ' This test must match the one that placed PtT1, so that the front cap outline ends at
            ' PtT1.
            If BCap3 < 3.5 Then
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, Cap3)
                AddLineBP(Cap3, PtT1)
            Else
                dpP0.X = 0
                dpP0.Y = SlvLength
                dpP1.X = -0.25
                dpP1.Y = SlvLength
                AddArcBP(dpP0, dpP1, PtT1)
            End If

            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 4.5
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Front Sleeve"
            DrawText(dpP0, 120)

            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            ' Both layers receive seams before layer 120 is passed to SeparatePieces with offset
            ' (10, 0).
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            ' Unlike the cowl sleeve, which stores its measured bicep width, this style leaves the
            ' width at zero.
            gdBicepWidth = 0

            dpP0.X = 10
            dpP0.Y = 0

            SeparatePieces(120, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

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

            Select Case udtStyle.ArmholeType
                Case eArmholeType.Extreme
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    Call AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' With an Extreme armhole the cap is a single arc from underarm to underarm.
                    ' Half its length is given to the front and half to the back.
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
            ' The shoulder notch and (in the cap sleeve) the grainline are placed at X = -CapDiff,
            ' so CalcSleeveCapDiff must run before them.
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

    Friend Sub BishopSleeve()

        Dim BArmDart As Double
        Dim FArmDart As Double
        Dim Offset As Double

        ' DESCRIPTION:  Constructs a basic sleeve for a Bishop style sleeve.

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
            ' The cap height factor is a fraction of the average capline. A larger gdCapIncrement
            ' lowers it for every armhole type.
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            ' If Cap is larger than either capline, Sqrt gets a negative argument and returns NaN
            ' rather than throwing, so the bicep width and every point built from it become NaN.
            ' Example: capline values 9 and 8.5 with a cap height factor of 0.7 and no added cap
            ' height give Cap 6.125, BBicep about 6.59, FBicep about 5.89 and Bicep about 12.49.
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
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FWristPt.X = FBicep
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' A short underarm-to-wrist run (under half the default wrist length) gets a smaller
            ' flare multiplier.
            If (UArmLength < udtDefault.SleeveWristLen / 2) Then
                Offset = 1.5
            Else
                Offset = 2.5
            End If

            ' Entities drawn after this go on the sleeve layer 119 in the sleeve colour. AddSeams
            ' is passed the same layer.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            LegLength = LINELENGTH(BUArmPt, Cap0)
            ' Cap1 is one third of the way from the back underarm to the cap top. It splits the
            ' back cap into two arcs and carries the ease mark.
            Locate(BUArmPt, Cap0, LegLength / 3, Cap1)
            dpP0.X = Cap1.X
            dpP0.Y = 0
            DartAngle = INCHtoRAD(Cap1, dpP0, 2)

            ' Each 0.25 offset point sets which way the arc bulges between its ends.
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

            ' The distance is measured onward from Cap1 along the upper arc, so the notch lands
            ' gdBArmBot from the underarm along the whole back cap. BCap1 must be known before
            ' this call.
            Call LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
            Call FilledCircleMarking(P0)

            ' Both legs are first cut to three quarters of the underarm length and then tilted.
            ' Example: SleeveLength 20 puts the wrist ends at Y = 5 before the tilt.
            Locate(FUarmPt, FWristPt, UArmLength * 0.75, FWristPt)
            Locate(BUArmPt, BWristPt, UArmLength * 0.75, BWristPt)

            LegLength = LINELENGTH(BUArmPt, BWristPt)
            ' Back and front legs use opposite signs of the same angle, so the two side seams tilt
            ' as mirror images.
            LinePt(BUArmPt, BWristPt, LegLength, -(DartAngle * Offset), BWristPt)
            AddLineBP(BUArmPt, BWristPt)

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
            ' The distance is measured from Cap2 back toward Cap0, so the front notch lands
            ' gdFArmBot from the front underarm along the cap. FCap2 must be computed first.
            Call LocatePtArc(Cap2, dpP0, Cap0, gdFArmBot - FCap2, dpP0)
            Call FilledRectangleMarking(dpP0)

            LegLength = LINELENGTH(FUarmPt, FWristPt)
            LinePt(FUarmPt, FWristPt, LegLength, DartAngle * Offset, FWristPt)
            AddLineBP(FUarmPt, FWristPt)

            dpP0.X = FWristPt.X - 0.25
            dpP0.Y = FWristPt.Y
            dpP1.X = 0
            dpP1.Y = BWristPt.Y - 1
            ' Both wrist arcs end at the same point on the centre line, one unit below the back
            ' wrist, so the two halves meet at the hem's lowest point.
            Call AddArcBP(FWristPt, dpP0, dpP1)
            FArmDart = LENGTHOFARC(FWristPt, dpP0, dpP1)
            dpP0.X = BWristPt.X + 0.25
            dpP0.Y = BWristPt.Y - 0.1
            dpP1.X = 0
            dpP1.Y = BWristPt.Y - 1
            Call AddArcBP(BWristPt, dpP0, dpP1)
            BArmDart = LENGTHOFARC(BWristPt, dpP0, dpP1)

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

            If (udtStyle.SleevePlacket > 0) Then
                dpP1.X = BWristPt.X + 0.25 'these are temporary points used in locate function
                dpP1.Y = BWristPt.Y - 0.1
                dpP0.X = 0
                dpP0.Y = BWristPt.Y - 1
                ' The opening starts a third of the finished wrist minus 0.5 along the back wrist
                ' arc. Example: gdFinWrist 15 puts it 4.5 from the back wrist corner.
                Call LocatePtArc(BWristPt, dpP1, dpP0, gdFinWrist / 3 - 0.5, ptOpeningStart)

                ' The second edge of the opening is 0.25 from its start, toward the hem centre
                ' point.
                Locate(ptOpeningStart, dpP0, 0.25, ptOpeningEnd)

                Select Case udtStyleText.SleevePlacket
                    Case "Tailored"
                        Dim SlashLength As Double
                        SlashLength = 4.5

                        dpP1.X = ptOpeningStart.X
                        dpP1.Y = ptOpeningStart.Y + SlashLength
                        Call DrawDartLeg(ptOpeningStart, dpP1) 'draw a dart-like line straight up

                        dpP0.X = ptOpeningStart.X + 0.5
                        dpP0.Y = ptOpeningStart.Y + SlashLength / 2
                        gsPieceName = "Slash Line"
                        DrawTextToAngle(dpP0, gdRAngle)

                    Case "Bias Bound"
                        dpP1.X = ptOpeningStart.X
                        dpP1.Y = FWristPt.Y + 3
                        Call DrawDartLeg(ptOpeningStart, dpP1)

                        ' The bias-bound opening is drawn as three lines up to 3 above the front
                        ' wrist: one from the start, one 0.125 to its side, and one from the
                        ' opening end.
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

                    ' For a cuff with no placket, the two circle marks are 1 apart along the back
                    ' wrist arc.
                    Call LocatePtArc(ptOpeningStart, dpP1, dpP0, 1, ptOpeningEnd)
                    CircleMarking(ptOpeningStart)
                    CircleMarking(ptOpeningEnd)
                End If
            End If

            dpP0.X = -2
            dpP0.Y = SlvLength - 3
            ' The piece label is the style name with "Sleeve" added. DrawText reads it from
            ' gsPieceName, so it must be set before the call.
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            Call DrawText(dpP0, 119&)

            Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(119&, colSleeve, True)
            End If
        Catch Ex As Exception
            Dim strName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strName, Ex)
        End Try
    End Sub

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
            ' The divisor is 2π, so the circle's circumference equals the combined front and back
            ' armhole lengths. Example: a total of 18 gives R of about 2.865.
            R = Totalvalue / 6.28318530717958

            pt0.X = 0
            pt0.Y = 0
            pt1.X = 0
            pt1.Y = R
            Call AddCircleBP(pt0, pt1)

            ' The outer circle lies SleeveLength beyond the armhole circle on every side.
            pt1.Y = udtSetting.SleeveLength + R
            Call AddCircleBP(pt0, pt1)

            'Draw the seam allowance around the edge of the sleeve
            If udtSetting.SeamAll > 0 Then
                ' The armhole seam allowance goes inside the opening (R - SeamAll) and the hem
                ' allowance goes outside the outer edge.
                pt1.Y = R - udtSetting.SeamAll
                Call AddCircleBP(pt0, pt1)
                ' Last must follow each AddCircleBP directly so the seam colour goes on the circle
                ' just added and not on an earlier entity.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, colSeams)

                pt1.Y = udtSetting.SleeveLength + R + udtSetting.SeamAll
                Call AddCircleBP(pt0, pt1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, colSeams)

            End If

            ' A circle sleeve has no cap, so both cap difference values are zeroed for later
            ' steps.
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

    Friend Sub CowlSleeve()

        Dim PtT1 As Point2d = Nothing
        Dim PtT2 As Point2d = Nothing
        Dim PtT3 As Point2d = Nothing

        Try

            gbShirtSleeve = False

            ' The capline is the armhole length plus a fixed 0.15 and the cap ease setting.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.7 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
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

            'correction for 12SM forearm making 26 not wide enough
            dHalfWrist = udtSetting.SleeveHemCir / 4
            ' The wrist half-width is half of the smaller of Bicep and SleeveHemCir. For example,
            ' a bicep of 15 and a hem of 10 give 5.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            'Back Cap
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

            ' Cap0 is the cap top. It is copied twice below, once rotated to each side, and is
            ' never drawn itself.
            Cap0.X = 0
            Cap0.Y = SlvLength

            'find bicep pts
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            BWristPt.X = -dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'rotate the grain line of the back side of the sleeve
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0
            ' Back points rotate by +DartAngle and front points by -DartAngle about PtT1.
            DartAngle = INCHtoRAD(dpP0, dpP1, 8)

            ' PtT1 is the pivot on the centre line at elbow level. Every cap point is rotated
            ' about it, which spreads the cap apart at the centre.
            PtT1.X = 0
            PtT1.Y = ShldElbow

            'rotate the back sleeve cap points
            LegLength = LINELENGTH(PtT1, BUArmPt)
            ' dpP1 and the arc below are built from the rotated BUArmPt, so the rotation must come
            ' first. The same applies to Cap1, Cap3, Cap5, Cap4 and FUarmPt before each is drawn.
            LinePt(PtT1, BUArmPt, LegLength, DartAngle, BUArmPt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPT.Y

            LegLength = LINELENGTH(PtT1, Cap1)
            LinePt(PtT1, Cap1, LegLength, DartAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(PtT1, Cap2)
            LinePt(PtT1, Cap2, LegLength, DartAngle, Cap2)

            LegLength = LINELENGTH(PtT1, Cap3)
            LinePt(PtT1, Cap3, LegLength, DartAngle, Cap3)
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            ' One pivot distance serves both copies of Cap0, so PtT2 and PtT3 lie equally far from
            ' PtT1.
            LegLength = LINELENGTH(PtT1, Cap0)
            LinePt(PtT1, Cap0, LegLength, DartAngle, PtT2)
            dpP1.X = PtT2.X - 0.25
            dpP1.Y = PtT2.Y - 0.1
            AddArcBP(PtT2, dpP1, Cap3)

            LinePt(PtT1, Cap0, LegLength, -DartAngle, PtT3)
            dpP1.X = PtT3.X + 0.25
            dpP1.Y = PtT3.Y - 0.1

            LegLength = LINELENGTH(PtT1, Cap5)
            LinePt(PtT1, Cap5, LegLength, -DartAngle, Cap5)
            AddArcBP(PtT3, dpP1, Cap5)

            LegLength = LINELENGTH(PtT1, Cap4)
            LinePt(PtT1, Cap4, LegLength, -DartAngle, Cap4)


            AddLineBP(Cap4, Cap5)

            LegLength = LINELENGTH(PtT1, FUarmPt)
            LinePt(PtT1, FUarmPt, LegLength, -DartAngle, FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUArmPT.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            EaseCircleMarking(Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' This line closes the spread between the two rotated copies of the cap top.
            AddLineBP(PtT3, PtT2)

            XOffset = 0

            ' It receives the rotated underarm points.
            DrawSleeveTreatment(SlvLength, FUarmPt, BUarmPt, XOffset)

            dpP1.X = PtT3.X
            dpP1.Y = PtT3.Y - 0.25
            DrawNotch(PtT3, dpP1)
            dpP1.X = PtT2.X
            dpP1.Y = PtT2.Y - 0.25
            DrawNotch(PtT2, dpP1)

            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            ' The width is measured between the rotated underarm points, so it includes the cowl
            ' spread.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3

            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

	''' <summary>
	''' This drafts a lantern sleeve as an upper piece on layer 119 and a flared lower piece on
	''' layer 120. It then shifts the lower piece down by 6.
	''' </summary>
	Friend Sub LanternSleeve()
		Dim fEase, SleeveLength As Double
		Dim FrontNewPt, BackNewPt As Point2d

		Try
			gbShirtSleeve = False
			FCapline = gdFArmLength + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + udtSetting.SleeveCapEase

			' An ArmholeType other than 1, 2 or 3 leaves CapHeight holding whatever the last
			' sleeve routine stored in it.
			Select Case udtStyle.ArmholeType
				Case 1
					CapHeight = 0.7 - gdCapIncrement

				Case 2
					CapHeight = 0.5 - gdCapIncrement
				Case 3
					CapHeight = 0.3 - gdCapIncrement
			End Select

			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

			BBicep = Math.Sqrt(Math.Pow(BCapline, 2) - Math.Pow(Cap, 2))
			FBicep = Math.Sqrt(Math.Pow(FCapline, 2) - Math.Pow(Cap, 2))

			Bicep = BBicep + FBicep

			' Unlike the two-piece sleeve, the cap top here also includes the shoulder height.
			SlvLength = (Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight)
			UArmLength = udtSetting.SleeveLength


			Cap0.X = 0
			Cap0.Y = SlvLength

			'Back Points        
			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength

			BWristPt.X = -BBicep
			BWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength)

			'Front Points
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength

			FWristPt.X = FBicep
			FWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength)

			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			LegLength = LineLength(BUArmPt, Cap0)
			Call Locate(BUArmPt, Cap0, LegLength / 3, Cap1)

			dpP0.X = Cap1.X
			dpP0.Y = 0

			DartAngle = INCHtoRAD(Cap1, dpP0, 2)

			dpP1.X = BUArmPt.X + 0.25
			dpP1.Y = BUArmPt.Y
			AddArcBP(BUArmPt, dpP1, Cap1)

			BCap1 = LengthOfArc(BUArmPt, dpP1, Cap1)

			EaseCircleMarking(Cap1)

			dpP1.X = -0.25
			dpP1.Y = SlvLength
			AddArcBP(Cap0, dpP1, Cap1)
			BCap2 = LengthOfArc(Cap0, dpP1, Cap1)
			gdBCapLength = BCap1 + BCap2

			LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
			FilledCircleMarking(P0)


			Locate(FUarmPt, FWristPt, UArmLength * 0.75, FWristPt)
			Locate(BUArmPt, BWristPt, UArmLength * 0.75, BWristPt)


			LegLength = LineLength(BUArmPt, BWristPt)

			' The back and front legs are turned by the same multiple of DartAngle with opposite
			' signs.
			LinePt(BUArmPt, BWristPt, LegLength, -(DartAngle * 2.5), BWristPt)

			AddLineBP(BUArmPt, BWristPt)

			LegLength = LineLength(FUarmPt, Cap0)
			Locate(FUarmPt, Cap0, LegLength / 3, Cap2)

			dpP1.X = 0.25
			dpP1.Y = SlvLength

			AddArcBP(Cap0, dpP1, Cap2)
			FCap1 = LengthOfArc(Cap0, dpP1, Cap2)

			dpP1.X = FUarmPt.X - 0.25
			dpP1.Y = FUarmPt.Y

			AddArcBP(Cap2, dpP1, FUarmPt)

			FCap2 = LengthOfArc(Cap2, dpP1, FUarmPt)
			gdFCapLength = FCap1 + FCap2

			EaseCircleMarking(Cap2)

			dpP0.X = 0.25
			dpP0.Y = SlvLength
			LocatePtArc(Cap2, dpP0, Cap0, gdFArmBot - FCap2, dpP0)
			FilledRectangleMarking(dpP0)

			LegLength = LineLength(FUarmPt, FWristPt)
			LinePt(FUarmPt, FWristPt, LegLength, (DartAngle * 2.5), FWristPt)

			AddLineBP(FUarmPt, FWristPt)

			dpP0.X = FWristPt.X - 0.25
			dpP0.Y = FWristPt.Y
			dpP1.X = 0
			dpP1.Y = BWristPt.Y - 1
			AddArcBP(FWristPt, dpP0, dpP1)
			fEase = LengthOfArc(FWristPt, dpP0, dpP1)

			dpP0.X = BWristPt.X + 0.25
			dpP0.Y = BWristPt.Y - 0.1
			dpP1.X = 0
			dpP1.Y = BWristPt.Y - 1
			AddArcBP(BWristPt, dpP0, dpP1)
			SleeveLength = LengthOfArc(BWristPt, dpP0, dpP1)

			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = BWristPt.Y + 1
			Call DrawGrainline(dpP0, dpP1)

			dpP0.X = -2
			dpP0.Y = SlvLength - 3
			gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
			Call DrawText(dpP0, 119)

			Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

			gActiveCAD.SetLayer(-1, 120)
			gActiveCAD.SetColor(-1, colUSleeve)


			Const dLapSleeveArc As Double = 8

			' This is half the hem plus a quarter of the underarm length. A hem of 10 and
			' UArmLength of 16 give -9.
			FrontNewPt.X = -((udtSetting.SleeveHemCir / 2) + (UArmLength * 0.25))
			FrontNewPt.Y = 0

			dpP1.X = -0.25
			dpP1.Y = dLapSleeveArc

			dpP2.X = 0
			dpP2.Y = dLapSleeveArc

			' The lower piece's top edge reuses the two hem arc lengths measured on the upper
			' piece.
			Call LocatePtArc(dpP2, dpP1, FrontNewPt, SleeveLength, FrontNewPt)

			BackNewPt.X = (udtSetting.SleeveHemCir / 2) + (UArmLength * 0.25)
			BackNewPt.Y = 0

			dpP1.X = 0.25
			dpP1.Y = dLapSleeveArc
			Call LocatePtArc(dpP2, dpP1, BackNewPt, fEase, BackNewPt)
			AddArcBP(FrontNewPt, dpP2, BackNewPt)

			dpP0.X = -(udtSetting.SleeveHemCir / 2)
			dpP0.Y = 0

			dpP1.X = 0
			dpP1.Y = 2

			dpP2.X = udtSetting.SleeveHemCir / 2
			dpP2.Y = 0

			AddArcBP(dpP0, dpP1, dpP2)

			dpP0.X = -(udtSetting.SleeveHemCir / 2)
			dpP0.Y = 0
			AddLineBP(FrontNewPt, dpP0)

			dpP0.X = (udtSetting.SleeveHemCir / 2)
			dpP0.Y = 0
			AddLineBP(BackNewPt, dpP0)

			gdSleeveSloperYOffset = SlvLength

			gdBicepWidth = LineLength(BUArmPt, FUarmPt)

			dpP0.X = 0
			dpP0.Y = dLapSleeveArc
			dpP1.X = 0
			dpP1.Y = 2
			Call DrawGrainline(dpP0, dpP1)

			dpP0.X = -2
			dpP0.Y = 4
			gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
			Call DrawText(dpP0, 120)

			If udtSetting.SeamAll > 0 Then Call AddSeams(119, colSleeve, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(120, colUSleeve, True)

			dpP0.X = 0
			dpP0.Y = -6

			Call SeparatePieces(120, dpP0)

		Catch ex As Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name()
			Call GeneralError(sProcName, ex)
		End Try
	End Sub

    ''' <summary>
    ''' Layout has the cap top at X = 0, Y = SlvLength, with the back half at negative X and the
    ''' front half at positive X. The underarm line is at Y = UArmLength.
    ''' </summary>
    Friend Sub FittedSleeve()
        Try

            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the mean capline scaled by CapHeight plus the style adjustment. For
            ' example, caplines 8 and 7 with factor 0.6 and adjustment 0.25 give 4.75, which is
            ' over 4, so it is not a shirt sleeve.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then
                gbShirtSleeve = True
            Else
                gbShirtSleeve = False
            End If

            ' Bicep half-widths are the horizontal legs of right triangles with capline as
            ' hypotenuse and Cap as height. For example, capline 8 and Cap 4.8 give Sqrt(64 -
            ' 23.04) = 6.4. If Cap exceeds a capline, Math.Sqrt returns NaN rather than throwing.
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' Shoulder height is added here but not in MockTwoPcSleeve, so the two drafts place
            ' the cap top differently.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' This is the X of the bicep line's midpoint. For example, BBicep 6 and FBicep 5 give
            ' -(6 - 5.5) = -0.5.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' The back guide points are mirrored to negative X, and Cap1 is found BBicep / 8 from
            ' the first guide point.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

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

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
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

            ' Layer 119 is the one passed to DrawText and AddSeams for this piece, and the lower
            ' sleeve uses 126. These numbers must stay matched.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            DrawMarkings(FUarmPt, BUArmPt)

            Select Case udtStyle.ArmholeType
                Case 1, 2
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    'Ease Marking
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    'Bottom Arm Cap Marking
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
                    'Point notch
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

                    ' GetSleeveCapLength repeats these sums without drawing, so both places must
                    ' keep the same segments.
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    'add Notch
                    EaseCircleMarking(Cap4)

                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)

                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

                    gdFCapLength = FCap1 + FCap2 + FCap3

                    ' This is the same rule as the back marking: gdFArmBot from the underarm, less
                    ' the FCap3 arc. dpP1 is free to reuse because the arc above has already been
                    ' drawn.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)


                    FilledRectangleMarking(dpP1)

                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' A single arc spans the whole cap, so all of its length goes to the front and
                    ' the back length is zero.
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0

            End Select
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            ' The cap notch is offset by CapDiff from the centre line and cut 0.25 deep.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            XOffset = 0
            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

            If udtStyle.SleeveDetachable = True Then
                dpP0.X = -1
                ' FWristPt is not assigned in this Sub, so the label position depends on its
                ' module-level value.
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
                DrawText(dpP0, 126)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(126, colSleeveShort, True)
                End If
                dpP0.X = 0
                dpP0.Y = -5
                SeparatePieces(126, dpP0)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub CapSleeve()

        ' DESCRIPTION:  Constructs a basic cap sleeve.

        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            Select Case udtStyle.ArmholeType

                Case eArmholeType.Regular 'determine cap height for a Regular armhole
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

            ' The cap is lowered by 0.5 only after BBicep and FBicep are computed, so the widths
            ' come from the full cap height but the drawn cap top sits 0.5 lower.
            Cap = Cap - 0.5

            ' The elbow value is kept at or below the bicep measurement. It is 0.125 under the
            ' measured bicep when the drafted bicep is larger, otherwise 0.25 under the drafted
            ' one.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' This is the X of the bicep midpoint. It is negative when the back bicep is wider
            ' than the front.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' The hem starts as wide as the bicep. Shortening the legs by 1 and moving each wrist
            ' point in by 0.125 narrows it.
            dHalfWrist = Bicep / 2

            ''Calculate:
            '   Bicep line
            '   Cap points
            '       Each of these used to calculate the location of a C.P.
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
            Call FindInt(PtA, PtB, PtC, PtD, Cap2)
            Call Locate(Cap2, PtA, -0.25, Cap2)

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

            Locate(FUarmPt, FWristPt, 1, FWristPt)
            Locate(BUArmPt, BWristPt, 1, BWristPt)

            FWristPt.X = FWristPt.X - 0.125
            BWristPt.X = BWristPt.X + 0.125

            ' MidHem is the third point of the hem arc: 0.5 off the back wrist at a right angle to
            ' the side seam, then dropped 0.1.
            LinePt(BWristPt, BUArmPt, 0.5, -gdRAngle, MidHem)
            MidHem.Y = MidHem.Y - 0.1
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            Select Case udtStyle.ArmholeType
                Case eArmholeType.Regular, eArmholeType.Fashion
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    Call AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)

                    ' The ease mark sits 1.5 along the straight back cap segment from Cap1.
                    Call Locate(Cap1, Cap3, 1.5, dpEasePt)
                    Call EaseCircleMarking(dpEasePt)
                    Call Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    Call FilledCircleMarking(P0)

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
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
                    Call Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    Call FilledRectangleMarking(dpP1)
                Case eArmholeType.Extreme
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    Call AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' In this Extreme case the whole arc length goes to the front and the back cap
                    ' length is set to 0, unlike the bell sleeve.
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
            End Select
            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)

            AddArcBP(BWristPt, MidHem, FWristPt)

            Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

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

    '		= ==============================================
    '		= (Routine) Puff Sleeve Drawing Routine
    '		= ==============================================
    Friend Sub PuffSleeve()

        Try


            ' Puff sleeve. The cap is spread by rotating the back points about Pivot1 and the
            ' front points about Pivot2 by opposite angles, which adds room for gathers.
            gbShirtSleeve = False
            FCapline = gdFArmLength
            BCapline = gdBArmLength
            ' Example: gdCapIncrement 0.1 gives a CapHeight of 0.6. Unlike the other two routines,
            ' no cap ease is added to the caplines or to Cap.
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

            ' The elbow comes from the setting here. The Elbow value computed above is used only
            ' for PtB.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight   'total length of the sleeve
            UArmLength = udtSetting.SleeveLength


            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            Select Case udtStyle.SleeveCuff
                Case 0
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                Case 1, 4, 12, 13, 14, 19
                    Select Case udtStyleText.SleevePlacket
                        Case "Tailored", "Bias Bound"
                            dHalfWrist = udtSetting.SleeveCuffLength / 2
                        Case Else
                            ' Plackets other than Tailored and Bias Bound get 1 extra for the
                            ' overlap. Example: a cuff length of 9 gives a half wrist of 5.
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
            BWristPt.X = -dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Example: armhole tops of 8 and 8 with SleeveGathers 1.5 give Gathers 24. The extra
            ' is 8, so GAmount is 2.
            Gathers = (gdBArmTop + gdFArmTop) * udtSetting.SleeveGathers
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4

            ' The pivots sit at y = 0, directly below Cap2 and Cap4. Rotating about them swings
            ' the cap outward while the hem end moves little.
            Pivot1.X = Cap2.X
            Pivot1.Y = 0
            Pivot2.X = Cap4.X
            Pivot2.Y = 0

            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            LegLength = LINELENGTH(Pivot1, BUArmPt)
            ' Each point is rotated before any arc that uses it is drawn or measured, so BCap1 and
            ' FCap3 are measured on the spread outline.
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
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            ' The cap crown sits 2 above SlvLength. The notch drawn later must use the same
            ' height.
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
            ' The arc is measured in the reverse order from the one drawn. Only its length is
            ' kept.
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)


            ' The wrist points get the same rotation as the other points on their side, so the
            ' side seams stay straight after spreading.
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -(DartAngle * 1.5), FWristPt)
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)

            XOffset = 0


            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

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

            ' The cap difference is reset because the gathers take up the excess.
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

        Catch ex As Exception
            ' Save the name of current procedure
            Dim pcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(pcName, ex)

        End Try
    End Sub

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

            ' The outer circle is centred R below the armhole centre, so the hem band is narrowest
            ' above the opening and deepest below it.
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

                ' The outer seam allowance uses the same shifted centre as the hem circle so the
                ' allowance stays an even width.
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

            SlvLen = udtSetting.SleeveLength

            '1st Arc

            dpP0.X = -BSleeveCir
            dpP0.Y = SlvLen
            dpP1.X = 0
            dpP1.Y = SlvLen - BSleeveCir
            dpP2.X = BSleeveCir
            dpP2.Y = SlvLen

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

            AddLineBP(dpP0, dpP1)

            '2nd Arc
            dpP0.X = -(BSleeveCir + SlvLen)
            dpP0.Y = SlvLen
            dpP1.X = 0
            dpP1.Y = -BSleeveCir
            dpP2.X = SlvLen + BSleeveCir
            dpP2.Y = SlvLen

            AddArcBP(dpP0, dpP1, dpP2)


            dpP0.X = 5
            dpP0.Y = SlvLen - 10

            gsPieceName = "Half Circle Sleeve"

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

    Friend Sub FitFlareSleeve()
        Try
            gbShirtSleeve = False
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the average capline scaled by the CapHeight ratio, plus the setting's
            ' extra. Example: 9 and 8 with a ratio of 0.6 and an extra of 0.25 give 8.5 * 0.6 +
            ' 0.25 = 5.35.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            ' Pythagoras: the capline is the slope from cap top to underarm and Cap is the
            ' vertical rise, so this is the horizontal half-bicep. If Cap exceeds the capline, the
            ' root is negative and the result is NaN. Example: capline 9 and cap 5.35 give Sqrt(81
            ' - 28.62) = 7.24.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' When the drafted bicep exceeds the measured one, the elbow width comes from the
            ' measurement less 1/8. Otherwise it is the drafted bicep less 1/4.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' The back bicep runs to -BBicep and the front to +FBicep, so this is the x of their
            ' midpoint. Example: BBicep 7 and FBicep 6 give -(7 - 6.5) = -0.5.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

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

            Select Case udtStyle.ArmholeType
                Case 1, 2
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    ' The notch is placed gdBArmBot from the underarm measured along the cap. The
                    ' arc already covers BCap1, so only the remainder is taken along the straight
                    ' run. Example: 3 - 1.2 puts it 1.8 from Cap1.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    ' BCap2 and BCap1 must already be set, so this total has to follow the back
                    ' arc and line above.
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
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    ' This mirrors the back notch, measured from Cap4 and net of the front
                    ' underarm arc FCap3.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)

                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    ' With a single arc, the whole cap length goes into gdFCapLength and the back
                    ' share is zero. Readers of these totals must add both.
                    gdBCapLength = 0
            End Select

            AddLineBP(BUArmPt, BElbowPt)
            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = FElbowPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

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

            ' Seams are added while layer 119 still holds only the upper piece, before the layer
            ' switches to 120.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            CenterBicep = -(BBicep - Bicep / 2)
            dHalfWrist = Bicep / 2

            BWristPt.X = CenterBicep - dHalfWrist
            ' UArmLength equals SleeveLength, so the wrist line always sits at Y = 0.
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Hem shape 3 pushes each end of the elbow line out by half the gathers fraction of
            ' its length. Example: a 12 line with gathers 0.5 moves each end 3, giving 18.
            If udtStyle.SleeveHemShape = 3 Then
                LegLength = LINELENGTH(BElbowPt, FElbowPt)
                dpP0.X = BElbowPt.X - LegLength * udtSetting.SleeveGathers / 2
                dpP1.X = FElbowPt.X + LegLength * udtSetting.SleeveGathers / 2
                BElbowPt.X = dpP0.X
                FElbowPt.X = dpP1.X
            End If

            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = 2
            dpP1.X = 0
            dpP1.Y = SlvLength
            ' The flare is turned into an angle against a vertical reference from (0,2) to the cap
            ' top.
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)

            dpP1.X = FElbowPt.X
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            LegLength = LINELENGTH(FElbowPt, dpP1)
            LinePt(FElbowPt, dpP1, LegLength, dAngle, FWristPt)
            AddLineBP(FElbowPt, FWristPt)

            dpP1.X = BElbowPt.X
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            LegLength = LINELENGTH(BElbowPt, dpP1)
            ' The back leg uses the negated angle so that both legs open outward symmetrically.
            LinePt(BElbowPt, dpP1, LegLength, -dAngle, BWristPt)
            AddLineBP(BElbowPt, BWristPt)

            dpP1.X = 0
            dpP1.Y = FWristPt.Y - 0.25
            ' The hem curve drops 0.25 below the wrist line at the centre.
            AddArcBP(FWristPt, dpP1, BWristPt)

            ' These globals keep the cap top offset and the underarm-to-underarm width of this
            ' draft.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = 0
            dpP0.Y = FElbowPt.Y - 1
            dpP1.X = 0
            dpP1.Y = FWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            dpP0.X = -1
            dpP0.Y = FWristPt.Y + 3
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            dpP0.X = 0
            dpP0.Y = -4
            ' Only the lower piece moves, 4 down, so the two pieces do not overlap.
            SeparatePieces(120, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

	Friend Sub OversizedSleeve()

		Dim nSleeveLength As Double

		Try

			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			gbShirtSleeve = False
			nSleeveLength = udtSetting.SleeveLength

			'Back Armhole
			BUArmPt.X = -gdBArmLength
			BUArmPt.Y = nSleeveLength

			'Front Armhole
			FUarmPt.X = gdFArmLength
			FUarmPt.Y = nSleeveLength

			'Calculate the Bicep and Fbicep
			BBicep = LINELENGTH(BUArmPt, FUarmPt) / 2
			FBicep = BBicep
			Bicep = BBicep + FBicep

			AddLineBP(BUArmPt, FUarmPt)
			FilledRectangleMarking(FUarmPt)
			FilledCircleMarking(BUArmPt)

			' Module-level value, so it is cleared rather than kept from an earlier draft.
			XOffset = 0
			Call DrawSleeveTreatment(nSleeveLength, FUarmPt, BUArmPt, XOffset)
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

			'Draw the Grainline and the notch
			If udtStyle.SleeveDetachable Then
				dpP0.X = 0
				' Grainline runs from 0.5 below the underarm line to 0.5 above the short sleeve
				' length, e.g. 17 and 6 give 16.5 to 11.5.
				dpP0.Y = nSleeveLength - 0.5
				dpP1.X = 0
				dpP1.Y = nSleeveLength - (udtDefault.SleeveShortLen - 0.5)
				Call DrawGrainline(dpP0, dpP1)
			Else
				dpP0.X = 0
				dpP0.Y = nSleeveLength - 2
				dpP1.X = 0
				dpP1.Y = BWristPt.Y + 1
				Call DrawGrainline(dpP0, dpP1)
			End If

			dpP0.X = 0
			dpP0.Y = nSleeveLength
			dpP1.X = 0
			dpP1.Y = nSleeveLength - 0.25
			Call DrawNotch(dpP0, dpP1)

			'Draw the Text
			dpP0.X = -1
			dpP0.Y = nSleeveLength - 2
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, 119)
			gdCapDiff = 0
			gdBCapDiff = 0
			gdSleeveSloperYOffset = nSleeveLength

			If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

			If udtStyle.SleeveDetachable Then
				dpP0.X = -1
				dpP0.Y = FWristPt.Y + 4
				gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
				Call DrawText(dpP0, 126)

				If udtSetting.SeamAll > 0 Then AddSeams(126, colSleeveShort, True)

				dpP0.X = 0
				dpP0.Y = -5
				' Moves the lower sleeve down so it does not overlap the upper piece.
				Call SeparatePieces(126, dpP0)
			End If

			If udtStyleText.UStyle = "Hoodie" Then
				dpP0.X = 12
				dpP0.Y = 0
				Call SeparatePieces(119, dpP0)
			End If
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try

	End Sub

    ''' <summary>
    ''' Builds a flat gathered ruffle strip on layer 120, with seams, label and optional facing.
    ''' </summary>
    Friend Sub RuffleSleeve()
        'My rough sketch for sleeve

        Dim dLength As Double
        Dim dHeight As Double
        Dim scHt As Double
        Try


            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            ' The ruffle strip is 2.5 times the upper armhole. Example: arm tops of 4 and 4 give
            ' 20, with a 5 quarter (scHt) at each end.
            dLength = (gdBArmTop + gdFArmTop) * 2.5
            dHeight = 3
            scHt = dLength / 4
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = dLength
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledRectangleMarking(dpP1)

            ' Centre notches on both long edges mark the midpoint of the strip.
            dpP0.X = dLength / 2
            dpP0.Y = dHeight
            dpP1.X = dLength / 2
            dpP1.Y = dHeight - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = dLength / 2
            dpP0.Y = -dHeight
            dpP1.X = dLength / 2
            dpP1.Y = -(dHeight - 0.25)
            DrawNotch(dpP0, dpP1)

            dpP0.X = scHt 'left end
            dpP0.Y = dHeight
            dpP1.X = dLength - scHt
            dpP1.Y = dHeight
            AddLineBP(dpP0, dpP1)

            dpP0.X = scHt 'left end
            dpP0.Y = -dHeight
            dpP1.X = dLength - scHt
            dpP1.Y = -dHeight
            AddLineBP(dpP0, dpP1)


            ' Each end is shaped by arcs from the centreline at the corner to the quarter point on
            ' the top and bottom edges.
            dpP0.X = 0 'left corner
            dpP0.Y = 0
            dpP1.X = scHt - 0.25
            dpP1.Y = dHeight
            dpP2.X = scHt
            dpP2.Y = dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = dLength 'right corner
            dpP0.Y = 0
            dpP1.X = dLength - (scHt - 0.25)
            dpP1.Y = dHeight
            dpP2.X = dLength - scHt
            dpP2.Y = dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = 0 'left corner
            dpP0.Y = 0
            dpP1.X = scHt - 0.25
            dpP1.Y = -dHeight
            dpP2.X = scHt
            dpP2.Y = -dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = dLength 'right corner
            dpP0.Y = 0
            dpP1.X = dLength - (scHt - 0.25)
            dpP1.Y = -dHeight
            dpP2.X = dLength - scHt
            dpP2.Y = -dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If

            dpP0.X = dLength / 2
            dpP0.Y = dHeight / 2
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 120)

            dpP0.X = 5
            dpP0.Y = 4
            SeparatePieces(120, dpP0)
            ' Garment type 14 gets no bound armhole facing from this sub.
            If giGarmentType <> 14 Then
                BoundArmholeFacing()
            End If

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try


    End Sub

    Friend Sub PleatedSleeve()
        '   Draws a pleated sleeve

        Dim BackUArmPt As Point2d
        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is a fraction of the average capline plus a fixed extra. For example,
            ' lines of 9 and 10 with CapHeight 0.5 and an extra of 0.25 give 4.75 + 0.25 = 5.
            Cap = CapHeight * ((BCapline + FCapline) / 2) + udtSetting.SleeveCapHeight
            ' A cap of 4 or less is flagged as a shirt sleeve. Other code reads the global flag,
            ' so it is set on every draft.
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            ' Each capline is the hypotenuse over the cap height, so half the bicep is the other
            ' side. With capline 10 and cap 6, the result is 8. If Cap is greater than the
            ' capline, Math.Sqrt returns NaN rather than throwing, and every point below inherits
            ' it.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' The elbow takes the smaller of the measured bicep less 1/8 and the drafted bicep
            ' less 1/4.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            'calculate sleeve upper section
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = (udtSetting.SleeveHemCir / 4)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' Cap1 lies BBicep/8 along the guide from the 7/8 back bicep point toward the cap top.
            ' With BBicep 8, that is 1 from (-7, UArmLength).
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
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
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)
            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            ' The front half is shifted right by the pleat width, so the gap from 0 to XOffset is
            ' the pleat. Cap4 and Cap5 were located unshifted and must be moved after their Locate
            ' calls.
            XOffset = udtSetting.SleevePleatWidth
            FUarmPt.X = FBicep + XOffset
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow + XOffset
            FElbowPt.Y = ShldElbow
            Cap4.X = Cap4.X + XOffset
            Cap5.X = Cap5.X + XOffset
            BackUArmPt.X = XOffset
            BackUArmPt.Y = SlvLength
            ' A low armhole is one arc from back to front underarm. All of its length is counted
            ' as front, and the back length is zero.
            Select Case udtStyle.ArmholeType
                Case 3 '   Low
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
                Case Else
                    ' This control point sits 0.25 inside the underarm so the arc leaves it nearly
                    ' horizontal.
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    'arc length
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    'line length
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    ' The notch sits gdBArmBot from the underarm along the cap: the arc part BCap1
                    ' plus the rest on the line. With gdBArmBot 3 and BCap1 1.2, it is 1.8 along
                    ' the line.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    'total length
                    gdBCapLength = BCap1 + BCap2 + BCap3
                    '   front
                    dpP1.X = XOffset + 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(BackUArmPt, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(BackUArmPt, dpP1, Cap5)
                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    EaseCircleMarking(Cap4)
                    ' The front notch is measured from Cap4 so that FCap3 plus this distance
                    ' equals gdFArmBot.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
            End Select
            '   add markings
            P0.X = XOffset
            P0.Y = SlvLength
            dpP1.X = XOffset
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            DrawMarkings(P0, dpP1)
            P1.X = 0
            P1.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            DrawMarkings(P1, dpP1)
            ' This closes the top of the pleat only when the cap was drawn in separate back and
            ' front parts.
            If udtStyle.ArmholeType <> 3 Then
                AddLineBP(P0, P1)
            End If
            ' Marks the pleat's centre fold.
            dpP0.X = udtSetting.SleevePleatWidth / 2
            dpP0.Y = SlvLength
            dpP1.X = udtSetting.SleevePleatWidth / 2
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            DrawMarkings(dpP0, dpP1)
            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

	Friend Sub JulietSleeve()
		Dim UpBand As modStructures.Point2d
		UpBand.X = 0
		UpBand.Y = 0
		Dim DnBand As modStructures.Point2d
		DnBand.X = 0
		DnBand.Y = 0
		Dim MidPt As modStructures.Point2d
		MidPt.X = 0
		MidPt.Y = 0
		
		Try
		gbShirtSleeve = False
		
		FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
		BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
		
		CapHeight = 0.7 - gdCapIncrement
		Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
		' Pythagoras with the cap line as hypotenuse and Cap as height. Example: BCapline 9 and
		' Cap 6.125 give Sqrt(81 - 37.52) = 6.59. If Cap exceeds a cap line, Math.Sqrt returns NaN
		' and every point built from it is NaN.
		BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
		FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
		Bicep = BBicep + FBicep
		
		' Elbow always ends up narrower than both the drafted and the measured bicep: measured
		' less 1/8 when the draft is wider, otherwise drafted less 1/4.
		If Bicep > udtMeas.Bicep Then
			Elbow = udtMeas.Bicep - 0.125
		Else
			Elbow = Bicep - 0.25
		End If
		FElbow = Elbow / 2
		BElbow = Elbow / 2
		
		' Y runs up from the wrist line at 0. The underarm sits at SleeveLength and the cap top at
		' SlvLength above it.
		SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
		UArmLength = udtSetting.SleeveLength
		
		' X = 0 is the cap centre line, with the back at negative X and the front at positive X.
		' Example: BBicep 6.59 and Bicep 12.59 put the bicep centre at -0.295.
		CenterBicep = -(BBicep - (Bicep / 2))
		ShldElbow = UArmLength / 2 + 1
		' This holds a quarter of the hem circumference; the wrist points are spaced in multiples
		' of it.
		dHalfWrist = udtSetting.SleeveHemCir / 4
		
		'' locate front cap point 1
		dpP0.X = -(BBicep - (BBicep / 8))
		dpP0.Y = UArmLength
		dpP1.X = -(Bicep / 8)
		dpP1.Y = SlvLength
		Distance = BBicep / 8
		Locate(dpP0, dpP1, Distance, Cap1)
		
		''find front intesection point for the cap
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
		
		'' locate back cap point 2
		dpP0.X = -(Bicep / 8)
		dpP0.Y = SlvLength
		dpP1.X = -(BBicep - (BBicep / 8))
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap3)
		
		''locate front cap point 3
		dpP0.X = (FBicep / 2) + (FBicep / 4)
		dpP0.Y = UArmLength
		dpP1.X = (Bicep / 8)
		dpP1.Y = SlvLength
		Distance = FBicep / 4
		Locate(dpP0, dpP1, Distance, Cap4)
		
		''locate front cap point 4
		dpP0.X = Bicep / 8
		dpP0.Y = SlvLength
		dpP1.X = (FBicep / 2) + (FBicep / 4)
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
		FWristPt.X = CenterBicep + (dHalfWrist * 3)
		FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
		
		' FIND DART ANGLEx
		dpP0.X = 0
		dpP0.Y = SlvLength
		dpP1.X = 0
		dpP1.Y = 0
		DartAngle = INCHtoRAD(dpP0, dpP1, 8)
		
		'' find dart point of sleeve dart
		Locate(BUArmPt, BElbowPt, 3, UpBand)
		Locate(FUarmPt, FElbowPt, 3, DnBand)
		
		gActiveCAD.SetLayer(-1, 120)
		gActiveCAD.SetColor(-1, colUSleeve)
		'' add back sleeve angle dart
		LegLength = LINELENGTH(UpBand, BUArmPt)
		LinePt(UpBand, BUArmPt, LegLength, DartAngle, BUArmPt)
		dpP1.X = BUArmPt.X + 0.25
		dpP1.Y = BUArmPt.Y
		LegLength = LINELENGTH(UpBand, Cap1)
		LinePt(UpBand, Cap1, LegLength, DartAngle, Cap1)
		AddArcBP(BUArmPt, dpP1, Cap1)
		BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
		LegLength = LINELENGTH(UpBand, Cap2)
		LinePt(UpBand, Cap2, LegLength, DartAngle, Cap2)
		LegLength = LINELENGTH(UpBand, Cap3)
		LinePt(UpBand, Cap3, LegLength, DartAngle, Cap3)
		AddLineBP(Cap1, Cap3)
		BCap2 = LINELENGTH(Cap1, Cap3)
		' Needs BCap1 from the line above, so the notch lands gdBArmBot along the cap from the
		' underarm.
		Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
		FilledCircleMarking(P0)
		
		' add back bicep width
		Cap0.Y = Cap0.Y + 3
		dpP1.X = -0.25
		dpP1.Y = SlvLength + 3 'find proper position forthe bicep point
		AddArcBP(Cap0, dpP1, Cap3)
		BCap3 = LENGTHOFARC(Cap0, dpP1, Cap3)
		' Must follow all three back segments; the back cap length is their sum.
		gdBCapLength = BCap1 + BCap2 + BCap3
		
		'' add FRONT sleeve angle dart
		dpP1.X = 0.25
		dpP1.Y = SlvLength + 3
		LegLength = LINELENGTH(DnBand, Cap5)
		' Front points rotate by -DartAngle about DnBand, mirroring the back rotation about
		' UpBand.
		LinePt(DnBand, Cap5, LegLength, -DartAngle, Cap5)
		AddArcBP(Cap0, dpP1, Cap5)
		FCap1 = LENGTHOFARC(Cap0, dpP1, Cap5)
		LegLength = LINELENGTH(DnBand, Cap4)
		LinePt(DnBand, Cap4, LegLength, -DartAngle, Cap4)
		AddLineBP(Cap4, Cap5)
		FCap2 = LINELENGTH(Cap4, Cap5)
		LegLength = LINELENGTH(DnBand, FUArmPt)
		LinePt(DnBand, FUarmPt, LegLength, -DartAngle, FUarmPt)
		dpP1.X = FUarmPt.X - 0.25
		dpP1.Y = FUarmPt.Y
		AddArcBP(Cap4, dpP1, FUarmPt)
        FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
		gdFCapLength = FCap1 + FCap2 + FCap3
		
		
		' Uses FCap3, so it must come after the front underarm arc is measured.
		Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
		FilledRectangleMarking(dpP1)
		AddLineBP(FUarmPt, DnBand)
		AddLineBP(BUArmPt, UpBand)

		' The band edge is drawn on layer 120 here and again on layer 119 below, so both pieces
		' carry the same seam.
		Select Case udtStyle.SleeveStyle
            Case eSleeveStyle.Casey
				LocateMid(UpBand, DnBand, MidPt)
				MidPt.Y = MidPt.Y - 4
				AddLineBP(UpBand, MidPt)
				AddLineBP(DnBand, MidPt)
				
            Case Else
				dpP1.X = 0
				dpP1.Y = UpBand.Y + 1
				AddArcBP(UpBand, dpP1, DnBand)
		End Select
		dpP0.X = 0
		dpP0.Y = SlvLength - 1
		dpP1.X = 0
		dpP1.Y = UpBand.Y + 2
		DrawGrainline(dpP0, dpP1)
		
		'' add notches
		dpP0.X = 0
		dpP0.Y = SlvLength + 3
		dpP1.X = 0
		dpP1.Y = (SlvLength + 3) - 0.25
		DrawNotch(dpP0, dpP1) '' caps
		
		'title mark
		dpP0.X = -1
		dpP0.Y = SlvLength - 3
		' DrawText takes no name argument, so gsPieceName must be set first.
		gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
		
		DrawText(dpP0, 120)
		
		' Everything after this goes to the lower-sleeve layer until seams are added.
		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)
		
		Select Case udtStyle.SleeveStyle
			Case eSleeveStyle.Casey
				LocateMid(UpBand, DnBand, MidPt)
				MidPt.Y = MidPt.Y - 4
				AddLineBP(UpBand, MidPt)
				AddLineBP(DnBand, MidPt)
			Case Else 'arc for normal sleeve
				dpP1.X = 0
				dpP1.Y = UpBand.Y + 1
				AddArcBP(UpBand, dpP1, DnBand)
		End Select
		AddLineBP(DnBand, FElbowPt)
		
		AddLineBP(FElbowPt, FWristPt)
		LegLength = LINELENGTH(FElbowPt, FWristPt)
		
		'' find points to connect lines
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = -(BElbow / 2)
		dpP1.Y = ShldElbow
		Locate(dpP0, dpP1, dHalfWrist, P0)
		LinePt(dpP0, P0, dHalfWrist, gdRAngle, P1)
		LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)
		
		'' add WRIST point
		AddLineBP(UpBand, BElbowPt)
		Locate(P1, BElbowPt, LegLength, P3)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		LegLength = LINELENGTH(dpP0, BElbowPt)
		Locate(dpP0, P3, LegLength, P3)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		DrawDartLeg(dpP0, BElbowPt)
		DrawDartLeg(dpP0, P3)
		AddLineBP(P1, P3)
		dpP1.X = P2.X + dHalfWrist
		dpP1.Y = P2.Y
		AddArcBP(P1, P2, dpP1)
		dpP1.X = P2.X + dHalfWrist
		dpP1.Y = P2.Y
		AddLineBP(FWristPt, dpP1)
		LocateMid(BElbowPt, P3, P0)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		dAngle = CalcAngle(dpP0, P3, P1)
		LegLength = LINELENGTH(dpP0, P3)
		LinePt(P3, dpP0, LegLength, Math.PI - dAngle, P1)
		FindInt(dpP0, P0, P3, P1, Int1)
		AddLineBP(P3, Int1)
		AddLineBP(BElbowPt, Int1)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		DrawDartCenter(dpP0, Int1)
		
        Select Case udtStyle.SleeveStyle
            Case eSleeveStyle.Casey
                dpP0.X = 0
                dpP0.Y = MidPt.Y - 1
			Case Else
				dpP0.X = 0
				dpP0.Y = UpBand.Y
        End Select
		dpP1.X = 0
		dpP1.Y = 2
		DrawGrainline(dpP0, dpP1)
		
		dpP0.X = -1
		dpP0.Y = ShldElbow - 3
		gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
		DrawText(dpP0, 119)
		
		gdCapDiff = 0
		gdSleeveSloperYOffset = SlvLength
		' Measured after the underarm points were rotated by the dart, not from the unrotated
		' bicep.
		gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
		' Seams are added to both layers before SeparatePieces is called on layer 120.
		If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
		If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
		'' separate PieceS
		dpP0.X = 0
		dpP0.Y = 3
		SeparatePieces(120, dpP0)
		
		Catch ex As Exception
		' Errors are reported under this method's name and are not passed to the caller.
		Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
		GeneralError(methodName, ex)
		End Try
	End Sub

    Friend Sub ShirredSleeve()

        Try

            gbShirtSleeve = False

            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the average capline times the CapHeight ratio, plus the extra height
            ' setting. For example, a back of 9 and front of 8 at ratio 0.6 give 8.5 × 0.6 = 5.1.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            ' The capline is the hypotenuse and Cap is the vertical leg, so each bicep half is the
            ' horizontal leg. For example, 10 and 6 give Sqrt(100 - 36) = 8. If Cap exceeds a
            ' capline, Math.Sqrt returns NaN rather than throwing.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Elbow only positions PtB for the Cap2 intersection. It follows the measured bicep
            ' when the drafted bicep is wider than it.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The hem sits at y = 0, the underarm at y = SleeveLength, and the cap top at
            ' SlvLength. For example, 23 + 6 + 0.5 puts the cap top at 29.5. The cap centre is x =
            ' 0, with the back at negative x and the front at positive x.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' This is the x of the bicep midpoint, equal to (FBicep - BBicep) / 2. For example,
            ' back 8 and front 7 give -0.5.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' In this style, dHalfWrist is a quarter of the hem circumference.
            dHalfWrist = udtSetting.SleeveHemCir / 4

            ' The layer and colour must be set before the first Add call, because every following
            ' line and arc lands on layer 119.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            'Back Cap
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

            'find bicep pts
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = CenterBicep + dHalfWrist * 3
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'draw arc from bicep to armsceye from back side
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            ' The back notch sits gdBArmBot from the underarm along the cap seam. BCap1 is already
            ' used up by the first arc, so only the remainder is measured along Cap1 to Cap3.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            ' This is the total back cap seam length: arc, then line, then arc.
            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            'draw arc from bicep to armsceye from frnt side
            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            ' This is the front total, built the same way from the cap top down to the front
            ' underarm.
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(BUArmPt, BElbowPt)

            'draw sleeve wrist
            LegLength = LINELENGTH(FElbowPt, FWristPt)

            dpP0.X = 0
            dpP0.Y = BUArmPt.Y - udtSetting.SleeveLength
            dpP1.X = -(BElbow / 2)
            dpP1.Y = ShldElbow
            Locate(dpP0, dpP1, dHalfWrist, P0)
            LinePt(dpP0, P0, dHalfWrist, gdRAngle, BWristPt)
            LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)
            Locate(BWristPt, BElbowPt, LegLength, P3)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)

            ' dAngle is the turn at dpP0 from BElbowPt to P3. P2 and BWristPt are both rotated by
            ' -dAngle so the wrist keeps its shape.
            dAngle = CalcAngle(dpP0, BElbowPt, P3)

            dpP1.X = P2.X + dHalfWrist
            dpP1.Y = P2.Y
            LocatePtArc(BWristPt, P2, dpP1, 2, P1)

            LegLength = LINELENGTH(dpP0, P1)
            LinePt(dpP0, P1, LegLength, -dAngle, P2)

            LegLength = LINELENGTH(dpP0, BWristPt)
            LinePt(dpP0, BWristPT, LegLength, -dAngle, BWristPT)

            AddLineBP(BWristPt, BElbowPt)
            FilledCircleMarking(BElbowPt)
            FilledCircleMarking(FElbowPt)

            AddLineBP(BWristPt, P2)
            RectangleMarking(BWristPt)
            AddLineBP(dpP0, P2)
            FilledRectangleMarking(P2)

            'draw the shortside
            dpP1.X = P1.X + dHalfWrist
            dpP1.Y = P1.Y + 0.25
            ' This arc length is taken before P1 and FWristPt are moved by 6. It is reused below
            ' to place P1, so this line must stay ahead of those moves.
            LegLength = LENGTHOFARC(P1, dpP1, FWristPt)
            Locate(P1, dpP0, -6, P1)
            Locate(FWristPt, FElbowPt, -6, FWristPt)

            AddLineBP(FElbowPt, FWristPt)
            dpP1.X = P1.X + dHalfWrist
            dpP1.Y = P1.Y
            LocatePtArc(FWristPt, dpP1, P1, LegLength, P1)
            AddLineBP(P1, FWristPt)
            RectangleMarking(FWristPt)

            AddLineBP(dpP0, P1)
            FilledRectangleMarking(P1)

            dpP0.X = -CapDiff
            dpP0.Y = BWristPT.Y + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3

            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, 119)

            ' Seams are added last, after every outline on layer 119 is drawn.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

        Catch ex As Exception
            ' Anything drawn before the failure stays on the layer. The error is only reported.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    Friend Sub JacketUpperSleeve()
        '   japan upper sleeve
        Try
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            ' The capline is the armhole length plus 0.15 and the cap ease.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            ' A fixed ratio is used here instead of the one from GetSleeveCapline.
            CapHeight = 0.5
            Cap = CapHeight * ((BCapline + FCapline) / 2) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            'calculate sleeve upper section
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' One is taken off the hem before quartering. A hem of 11 gives 2.5.
            dHalfWrist = (udtSetting.SleeveHemCir - 1) / 4
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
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
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            Locate(dpP0, dpP1, Distance, Cap3)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            'arc length
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            ' The back split between upper and under sleeve lies gdBArmBot from the back underarm,
            ' the same spot as the pleated sleeve's back notch.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, BCapUnderInt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            UpperBCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            'line length
            UpperBCap2 = LINELENGTH(Cap1, BCapUnderInt)
            BElbowUnderInt.X = BCapUnderInt.X + 1
            BElbowUnderInt.Y = ShldElbow
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            ' The front split is found as Cap4 is in the pleated sleeve, without the pleat offset.
            Locate(dpP0, dpP1, Distance, FCapUnderInt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            FCap3 = LENGTHOFARC(FCapUnderInt, dpP1, FUarmPt)
            FElbowUnderInt.X = FCapUnderInt.X - 0.125
            FElbowUnderInt.Y = ShldElbow
            '_____________________ Wrist___________________________
            BWristUnderInt.X = -1.5
            BWristUnderInt.Y = -0.375
            FWristUnderInt.X = udtSetting.SleeveHemCir * 0.6 - 1.5
            FWristUnderInt.Y = 0
            LegLength = LINELENGTH(BWristUnderInt, FWristUnderInt)
            Locate(BWristUnderInt, BElbowUnderInt, LegLength, FWristUnderInt)
            LinePt(BWristUnderInt, FWristUnderInt, LegLength, -gdRAngle, FWristUnderInt)
            '_________________ draw upper sleeve elements for upper sleeve
            AddLineBP(Cap3, BCapUnderInt)
            FilledCircleMarking(BCapUnderInt)
            BCap1 = LINELENGTH(Cap3, BCapUnderInt)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap2 = LENGTHOFARC(dpP0, dpP1, Cap3)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap4)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap4)
            AddLineBP(Cap4, FCapUnderInt)
            Locate(FCapUnderInt, Cap4, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            FCap2 = LINELENGTH(FCapUnderInt, Cap4)
            ' This replaces the elbow set above: the midpoint of split and wrist, pulled 0.5 left
            ' to bow the front seam.
            LocateMid(FCapUnderInt, FWristUnderInt, FElbowUnderInt)
            FElbowUnderInt.X = FElbowUnderInt.X - 0.5
            AddArcBP(FCapUnderInt, FElbowUnderInt, FWristUnderInt)
            MidWrist.X = FWristUnderInt.X - 0.25
            MidWrist.Y = FWristUnderInt.Y
            '_____________________ Wrist___________________________
            DrawHemlineCurve(BWristUnderInt, MidWrist, FWristUnderInt)
            RectangleMarking(FElbowUnderInt)
            ' The ease notches sit 3 short of the back seam's middle, measured from each end. With
            ' an arc of 16, each is 5 from its end. The two straight lengths are stored for
            ' JacketUnderSleeve to place matching notches.
            LegLength = LENGTHOFARC(BCapUnderInt, BElbowUnderInt, BWristUnderInt)
            LocatePtArc(BCapUnderInt, BElbowUnderInt, BWristUnderInt, LegLength / 2 - 3, P0)
            CircleMarking(P0)
            BUarmLength1 = LINELENGTH(BCapUnderInt, P0)
            LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, LegLength / 2 - 3, P0)
            CircleMarking(P0)
            BUarmLength2 = LINELENGTH(P0, BWristUnderInt)
            ' The vent top is 4 along the back seam from the wrist. The vent extension is 2 wide,
            ' built square to the seam at both ends.
            LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, 4, P0)
            Locate(P0, BWristUnderInt, 2, P1)
            LinePt(P0, P1, 2, -gdRAngle, P1)
            Locate(BWristUnderInt, P0, 2, P2)
            LinePt(BWristUnderInt, P2, 2, gdRAngle, P2)

            DrawHemlineSeam(P0, P1)
            DrawHemlineSeam(P1, P2)
            DrawMarkings(P0, BWristUnderInt)

            If udtSetting.SeamAll = 0 Then
                DrawHemline(P2, BWristUnderInt)
            End If

            If udtSetting.SeamAll > 0 Then
                Locate(P2, P1, -udtSetting.SleeveHemWidth, Ph3)
                Locate(FWristUnderInt, FElbowUnderInt, udtSetting.SeamAll, Ph4) '  outside front wrist seam
                Locate(FElbowUnderInt, FWristUnderInt, udtSetting.SeamAll, Ph1) '  outside front elbow seam
                LinePt(FWristUnderInt, Ph4, udtSetting.SeamAll, -gdRAngle, Ph4)
                LinePt(FElbowUnderInt, Ph1, udtSetting.SeamAll, gdRAngle, Ph1)
                Locate(Ph4, Ph1, -udtSetting.SleeveHemWidth, Ph0)
                Locate(FWristUnderInt, FElbowUnderInt, -udtSetting.SleeveHemWidth, Ph1)   '  out turn
                Locate(BWristUnderInt, BElbowUnderInt, -udtSetting.SleeveHemWidth, Ph2)
                DrawHemlineSeam(P2, Ph3)
                DrawHemlineSeam(Ph3, Ph2)
                DrawHemlineSeam(Ph1, Ph0)
                DrawHemlineSeam(Ph0, Ph4)
                dpP0.X = Ph1.X - 0.25
                dpP0.Y = Ph1.Y
                DrawHemlineSeamCurve(Ph2, dpP0, Ph1)
            End If
            ' The back seam arc stops at the vent top P0, because the vent lines form the rest.
            AddArcBP(BCapUnderInt, BElbowUnderInt, P0)
            '_______Center Line__________________
            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = gdShWrist - 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 120)
            ' JacketUnderSleeve overwrites this total with its own FCap3.
            gdFCapLength = FCap1 + FCap2 + FCap3
            gdSleeveSloperYOffset = SlvLength
            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If
            ' The under sleeve draws on layer 119, so layer 120 and its colour are set again
            ' before the notch.
            JacketUnderSleeve(Cap1, FUarmPt, BUArmPt, FCapUnderInt, BCapUnderInt, FElbowUnderInt, BElbowUnderInt, FWristUnderInt, BWristUnderInt, MidWrist)

            '   center line notch
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    '		= ==============================================
    '		= (Routine) Leg O Mutton Sleeve Drawing Routine
    '		= ==============================================
    Friend Sub LegOMuttonSleeve()

        ' Leg-o-mutton sleeve. The cap is spread about points 3 below each underarm, and a back
        ' elbow dart takes out the width below the elbow.
        Dim BPInt As New modStructures.Point2d
        Dim FPInt As New modStructures.Point2d
        Dim StretchFront As Double = 0


        Try


            gbShirtSleeve = False
            ' Each capline gets 0.15 plus the cap ease, and SleeveCapHeight is then added to Cap,
            ' so this cap is taller than the puff sleeve's.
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

            ' This is a quarter of the hem, not a half. Example: a hem of 10 gives 2.5, and
            ' FWristPt then sits at CenterBicep + 7.5.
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
            FWristPt.X = CenterBicep + dHalfWrist * 3 'inches from center back
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' The front underarm is placed at the back underarm-to-elbow length, measured from the
            ' front elbow, so both seams are drafted to the same length.
            StretchFront = LINELENGTH(BUArmPt, BElbowPt)
            Locate(FElbowPt, FUarmPt, StretchFront, FUarmPt)

            'get the center of the top bicep

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0
            ' The spread angle comes from 8 over the vertical running from the crown to y = 0.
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

            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            ' changed the measurement 12/10/17
            FilledCircleMarking(P0)

            ' The crown is raised 3 above SlvLength. The arcs and the notch at SlvLength + 3
            ' depend on this height.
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

            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(FElbowPt, FWristPt)

            LegLength = LINELENGTH(FElbowPt, FWristPt)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -(BElbow / 2)
            dpP1.Y = ShldElbow

            ' P1 and P2 are built on either side of the origin at dHalfWrist, and they set the
            ' ends of the hem arc.
            Locate(dpP0, dpP1, dHalfWrist, P0) 'get a perp
            LinePt(dpP0, P0, dHalfWrist, gdRAngle, P1)
            LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)

            AddLineBP(BUArmPt, BElbowPt)
            Locate(P1, BElbowPt, LegLength, P3)

            ' The dart apex is at half the back elbow width, at elbow depth.
            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            DrawDartLeg(dpP0, BElbowPt)
            DrawDartLeg(dpP0, P3)
            AddLineBP(P1, P3)

            dpP1.X = P2.X + dHalfWrist
            dpP1.Y = P2.Y
            AddArcBP(P1, P2, dpP1)

            dpP1.X = P2.X + dHalfWrist
            dpP1.Y = P2.Y
            AddLineBP(FWristPt, dpP1)

            ' Int1 closes the dart. The line from the apex through this midpoint meets a line
            ' mirrored from P3, so both dart legs end on the same point.
            LocateMid(BElbowPt, P3, P0)   ' true halfway point on small leg


            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            dAngle = CalcAngle(dpP0, P3, P1)

            LegLength = LINELENGTH(dpP0, P3)
            LinePt(P3, dpP0, LegLength, PI - dAngle, P1)

            FindInt(dpP0, P0, P3, P1, Int1)

            AddLineBP(P3, Int1)
            AddLineBP(BElbowPt, Int1)

            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            DrawDartCenter(dpP0, Int1)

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

            ' These values are stored for later pieces.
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

    ''' <summary>
    ''' Drafts the back (layer 119) and front (layer 120) of a two-piece coat sleeve about a fold
    ''' line at X = 0, with the back on negative X and the front on positive X. Many points are
    ''' module-level fields, so a value that a Select leaves unset keeps whatever the previous call
    ''' stored.
    ''' </summary>
    Friend Sub CoatSleeve()

        Try
            gbShirtSleeve = False

            'Set up base sleeve lengths needed for patterns
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase

            'Caculate from the Armhole to the elbow
            Select Case udtStyle.ArmholeType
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

            ' Cap height is a share of the average cap line plus a fixed allowance. For example,
            ' cap lines of 10 and 11 with a regular armhole and a zero increment give 10.5 * 0.5 =
            ' 5.25.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each half bicep is the flat leg of a right triangle whose slanted side is the cap
            ' line and whose height is Cap. For example, BCapline 10 and Cap 6 give Sqrt(100 - 36)
            ' = 8. If Cap exceeds the cap line, Math.Sqrt returns NaN and every later point
            ' becomes NaN.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' The wrist sits at Y = 0, the underarm line at Y = SleeveLength, and the cap top at
            ' SlvLength. For example, a length of 18, a cap of 6 and a shoulder height of 0.5 put
            ' the cap top at 24.5.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength

            ' This is the midpoint between the back underarm (-BBicep) and the front underarm
            ' (FBicep). For example, BBicep 8 and FBicep 7 give -0.5.
            CenterBicep = -(BBicep - (Bicep / 2))

            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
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
            ' dAngle swings cap points around Cap1. Each LinePt call gets the point's current
            ' distance as LegLength, so the point keeps its distance from Cap1.
            dAngle = INCHtoRAD(Cap1, dpP1, 1.5)

            BUArmPt.X = -(BBicep)
            BUArmPt.Y = UArmLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            '------Construct the Wrist Points
            Select Case udtStyle.SleeveSeam

                Case 1 'Elbow


                    '<<<<<<<<---------- BACK SLEEVE WRIST PT ---------->>>>>>>>>
                    CenterBicep = -(BBicep - (Bicep / 2))
                    ' These wrist rules are repeated in the wrist case below; change both
                    ' together. For example, a cuff length of 10 gives a half wrist of 5, or 5.5
                    ' with a placket other than Tailored or Bias Bound.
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

                    ' With an elbow seam the wrist is centred under the bicep midpoint. With a
                    ' wrist seam (232) it is centred on the fold line.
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

                Case 1, 2

                    'The Cap length is equal to the armhole length so dont need try
                    'to keep the parallel lines equal only put the dart in for shaping

                    LegLength = LINELENGTH(Cap1, Cap3)
                    ' Cap3 is overwritten with its swung position. The fold-line joins on both
                    ' pieces take their height from this Cap3.Y.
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
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = Cap0.X
                    dpP0.Y = Cap0.Y - (1 / 4)
                    DrawMarkings(Cap0, dpP0)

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
                    ' The middle arc point is lifted slightly to round the single cap curve. The
                    ' front uses 0.15 for the same purpose.
                    P1.Y = P1.Y + 0.05
                    AddArcBP(BUArmPt, P1, Cap0)
                    gdBCapLength = LENGTHOFARC(Cap0, P1, BUArmPt)

                    dpP0.X = Cap0.X
                    dpP0.Y = Cap0.Y - (1 / 4)
                    DrawMarkings(Cap0, dpP0)

            End Select


            'Construct the Sleeve Seam
            Select Case udtStyle.SleeveSeam

                Case 1, 2

                    AddLineBP(BUArmPt, BWristPt)

                Case 3
                    dpP1.X = BWristPt.X
                    dpP1.Y = BWristPt.Y + (1 / 4)
                    AddArcBP(BUArmPt, dpP1, BWristPt)

            End Select

            'Add line up to the fold-line
            dpP0.X = 0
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

            If udtStyle.SleeveCuff = 0 Then
                Select Case udtStyle.SleeveSeam
                    Case 1, 3
                        DrawHemline(BWristPt, dpP1)

                        'Add Seam Allowance to the Hem
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = BUArmPt.X - udtSetting.SeamAll
                            dpP0.Y = BUArmPt.Y
                            dpP1.X = BWristPt.X - udtSetting.SeamAll
                            dpP1.Y = BWristPt.Y

                            Locate(dpP1, dpP0, udtSetting.SleeveHemWidth, P0)

                            dpP0.X = dpP1.X - 1
                            dpP0.Y = BWristPt.Y
                            ' Turning the angle between the hem line and the seam-allowance edge
                            ' by twice its value reflects that edge across the hem. The turned-up
                            ' hem then follows the seam's slope.
                            DartAngle = CalcAngle(dpP0, dpP1, P0)
                            LinePt(dpP0, P0, udtSetting.SleeveHemWidth, -(DartAngle * 2), P0)

                            dpP0.X = BWristPt.X - udtSetting.SeamAll
                            dpP0.Y = BWristPt.Y
                            DrawHemlineSeam(dpP0, P0)
                            ' The hem allowance runs SeamAll past the fold line. On the front this
                            ' is the negative X side.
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
            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
            Select Case udtStyle.SleeveCuff
                Case 1, 2, 4, 12, 13, 14, 17, 19

                    Dim DartWidth As Double
                    Select Case udtStyleText.SleevePlacket
                        Case "Tailored"
                            DartWidth = 9 / 2
                            ' The slash or dart starts a quarter of the wrist less 1/2 from the
                            ' back wrist. For example, a finished wrist of 12 places it 2.5 along.
                            Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)

                            dpP1.X = ptFront.X
                            dpP1.Y = ptFront.Y + DartWidth

                            DrawDartLeg(ptFront, dpP1)

                            dpP0.X = ptFront.X
                            ' The label height is absolute. Because the wrist is at Y = 0, it sits
                            ' 2.5 above the wrist.
                            dpP0.Y = 2.5
                            gsPieceName = "Slash Line"
                            DrawTextToAngle(dpP0, gdRAngle)
                        Case "Bias Bound"
                            Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)
                            Locate(ptFront, FWristPt, 1 / 4, ptBack)
                            ' All three dart legs meet at one apex, 1/8 right of ptFront and 3
                            ' above the wrist. ptBack is 1/4 further along the wrist.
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
                                ' This draws the same three-leg dart as Bias Bound, for cuff style
                                ' 2 with other plackets.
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
                                Case Else
                                    'No Dart down the center
                                    Locate(BWristPt, FWristPt, ((gdFinWrist / 4) - 1 / 2), ptFront)
                                    ' Without a dart, only two marks 1 apart are placed on the
                                    ' wrist.
                                    Locate(ptFront, FWristPt, 1, ptBack)
                                    CircleMarking(ptFront)
                                    CircleMarking(ptBack)
                            End Select
                    End Select
            End Select

            'Grain line to the wrist
            dpP0.X = -(BBicep / 2.5)
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -(BBicep / 2.5)
            ' The grainline stops 1 above the wrist and 4 below the cap top, so it stays inside
            ' the piece.
            dpP1.Y = SlvLength - 4
            DrawGrainline(dpP0, dpP1)


            'Display Front Sleeve
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP1.X = 0
            dpP1.Y = Cap4.Y
            ' This replaces the back's angle with one measured from the front cap point.
            dAngle = INCHtoRAD(Cap4, dpP1, 1.5)

            LegLength = LINELENGTH(Cap4, Cap5)
            ' The angle is negated because the front piece mirrors the back across the fold line.
            LinePt(Cap4, Cap5, LegLength, -dAngle, Cap5)

            Select Case udtStyle.ArmholeType

                Case 1, 2

                    'Add lines down to Sleeve Cap
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P0)
                    ' The front cap top is forced to the back's Cap0 height, so the back must be
                    ' drafted first or the two tops will not meet.
                    P0.Y = Cap0.Y

                    dpP0.X = (1 / 4)
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P1)
                    AddArcBP(Cap5, P1, P0)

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

                    ' The front notch is measured from Cap4 toward Cap5 after subtracting the
                    ' underarm arc FCap3. This mirrors the back notch at 265.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)

                Case 3

                    'Add lines down to Sleeve Cap
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P0)
                    ' This keeps the same height rule as the high and regular armholes. It depends
                    ' on Cap0 from the back piece.
                    P0.Y = Cap0.Y

                    dpP0.X = 1 / 4
                    dpP0.Y = SlvLength
                    LegLength = LINELENGTH(Cap4, dpP0)
                    LinePt(Cap4, dpP0, LegLength, -dAngle, P1)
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

                Case 1 'Elbow
                    ' This uses the same centring rules as the back wrist, mirrored to positive X.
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
            dpP0.Y = SlvLength - 4
            dpP1.X = FBicep / 3
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            'Add Name labels to the front and back sleeves
            dpP0.X = FBicep / 3
            dpP0.Y = SlvLength - 3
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

            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            'Separate the Pieces
            dpP0.X = 3
            dpP0.Y = 0
            ' Both pieces are drafted against the fold line at X = 0 and overlap. Only the front
            ' layer is shifted 3 along X; the back stays in place.
            SeparatePieces(120, dpP0)

        Catch ex As Exception
            ' Errors are reported, not rethrown, so anything drawn before the failure stays on the
            ' drawing.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the one-piece raglan sleeve. It transfers the bodice raglan section onto the cap by
    ''' rotating it about the underarm balance points, then draws neck, raglan and underarm curves
    ''' on layer 119.
    ''' </summary>
    Friend Sub RaglanOnePieceSleeve()

        Try

            Dim dpTemp As Point2d


            ' Each capline is the armhole length plus 0.15 and the cap ease.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase 'front Cap line length
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase 'back Half Cap line length 
            CapHeight = 0.7 - gdCapIncrement 'Increased the cap height by the cap increment in Beg of Sleeve


            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight 'cap height


            ' If Cap exceeds a capline, the square root gets a negative argument and Math.Sqrt
            ' returns NaN instead of throwing, so NaN points are drawn. Example: caplines of 8,
            ' CapHeight 0.7 and no SleeveCapHeight give Cap 5.6 and BBicep = Sqrt(64 - 31.36) ≈
            ' 5.71.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2)) ' back bicep
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2)) 'front bicep

            Bicep = BBicep + FBicep 'total bicep


            ' Elbow only feeds the PtB guide line. The drafted front and back elbow widths come
            ' from SleeveElbowCir.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25      'circumference of the elbow
            End If


            FElbow = udtSetting.SleeveElbowCir / 2 'front elbow
            BElbow = udtSetting.SleeveElbowCir / 2 'back elbow

            ' The raglan sleeve length includes ShoulderHeight. The split sleeve length does not.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight 'sleeve length
            UArmLength = udtSetting.SleeveLength

            ' This equals (FBicep - BBicep) / 2. Example: BBicep 6 and FBicep 5 give -0.5.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth 'shoulder to elbow length


            dHalfWrist = udtSetting.SleeveHemCir / 4



            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            ' Cap2 is the crossing of the line from half the back bicep toward the elbow guide
            ' with the back cap guide line. It is then moved 0.25 relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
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

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y 'Back Top Armsyce Point
            ' Measure the back underarm arc before the dart rotation, so Cap2 sits
            ' gdBLowerArmLength minus that arc along the Cap1-Cap3 line.
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)

            ' Swing the underarm point, Cap1 and Cap2 by -10 degrees about the top centre, keeping
            ' each point's distance from it. Cap2 is then put back on the new arc at
            ' gdBLowerArmLength.
            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = DEG2RAD(10)
            LegLength = LINELENGTH(BUArmPt, DartPoint)
            LinePt(DartPoint, BUArmPt, LegLength, -dAngle, BUArmPt)
            LegLength = LINELENGTH(Cap1, DartPoint)
            LinePt(DartPoint, Cap1, LegLength, -dAngle, Cap1)
            LegLength = LINELENGTH(Cap2, DartPoint)
            LinePt(DartPoint, Cap2, LegLength, -dAngle, Cap2)
            LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)


            FilledCircleMarking(Cap2)

            AddArcBP(BUArmPt, Cap1, Cap2)

            Dim dXOffset As Double
            Dim yOffset As Double

            ' This offset moves the bodice back points so that the bodice mid-armhole lands on
            ' Cap2. They are then turned about Cap2 toward a point 0.25 above the cap top.
            dXOffset = Cap2.X - gdpBMidArm.X
            yOffset = Cap2.Y - gdpBMidArm.Y

            ' dart back side
            DartPoint.X = Cap2.X
            DartPoint.Y = Cap2.Y
            dpP1.X = gdpBShldPt.X + dXOffset
            dpP1.Y = gdpBShldPt.Y + yOffset
            dpP2.X = 0
            dpP2.Y = SlvLength + 0.25
            dAngle = CalcAngle(Cap2, dpP1, dpP2)
            ' dpTemp keeps the turned back shoulder point, which RaglanPt uses further down.
            dpTemp.X = gdpBShldPt.X + dXOffset
            dpTemp.Y = gdpBShldPt.Y + yOffset
            LegLength = LINELENGTH(DartPoint, dpTemp)
            LinePt(DartPoint, dpTemp, LegLength, dAngle, dpTemp)

            Dim BNeckPt As Point2d
            Dim BMidNeck As Point2d
            Dim BMidChest As Point2d

            BNeckPt.X = gdpBNeckPt.X + dXOffset
            BNeckPt.Y = gdpBNeckPt.Y + yOffset
            LegLength = LINELENGTH(DartPoint, BNeckPt)
            LinePt(DartPoint, BNeckPt, LegLength, dAngle, BNeckPt)

            BMidNeck.X = gdpRaglanBMidNeck.X + dXOffset
            BMidNeck.Y = gdpRaglanBMidNeck.Y + yOffset
            LegLength = LINELENGTH(DartPoint, BMidNeck)
            LinePt(DartPoint, BMidNeck, LegLength, dAngle, BMidNeck)

            BMidChest.X = gdpBMidChest.X + dXOffset
            BMidChest.Y = gdpBMidChest.Y + yOffset
            LegLength = LINELENGTH(DartPoint, BMidChest)
            LinePt(DartPoint, BMidChest, LegLength, dAngle, BMidChest)

            ' Neck points shift by the full CenterBicep and chest points by half of it. This
            ' centres the raglan on the bicep while the lower curve stays near the armhole.
            BNeckPt.X += CenterBicep
            BMidNeck.X += CenterBicep
            BMidChest.X += (CenterBicep / 2)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            ' Measure the front underarm arc before rotation, so Cap6 sits gdFLowerArmLength minus
            ' that arc from Cap4 toward Cap5.
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

            DartPoint.X = 0
            DartPoint.Y = SlvLength
            ' The front swings by +13 degrees about the same top centre, against -10 on the back,
            ' and its target sits 1.25 above the cap top.
            dAngle = DEG2RAD(13)
            LegLength = LINELENGTH(FUarmPt, DartPoint)
            LinePt(DartPoint, FUarmPt, LegLength, dAngle, FUarmPt)
            LegLength = LINELENGTH(Cap4, DartPoint)
            LinePt(DartPoint, Cap4, LegLength, dAngle, Cap4)
            LegLength = LINELENGTH(Cap6, DartPoint)
            LinePt(DartPoint, Cap6, LegLength, dAngle, Cap6)
            LocatePtArc(FUarmPt, Cap4, Cap6, gdFLowerArmLength, Cap6)

            FilledRectangleMarking(Cap6)

            AddArcBP(FUarmPt, Cap4, Cap6)

            dXOffset = Cap6.X - gdpFMidArm.X
            yOffset = Cap6.Y - gdpFMidArm.Y

            ' dart front side
            DartPoint.X = Cap6.X
            DartPoint.Y = Cap6.Y
            dpP1.X = gdpFShldPt.X + dXOffset
            dpP1.Y = gdpFShldPt.Y + yOffset
            dpP2.X = 0
            dpP2.Y = SlvLength + 1.25
            dAngle = CalcAngle(Cap6, dpP1, dpP2)

            Dim FShldPt As Point2d
            FShldPt.X = gdpFShldPt.X + dXOffset
            FShldPt.Y = gdpFShldPt.Y + yOffset

            LegLength = LINELENGTH(DartPoint, FShldPt)
            LinePt(DartPoint, FShldPt, LegLength, dAngle, FShldPt)

            Dim FNeckPt As Point2d
            FNeckPt.X = gdpFNeckPt.X + dXOffset
            FNeckPt.Y = gdpFNeckPt.Y + yOffset
            LegLength = LINELENGTH(DartPoint, FNeckPt)
            LinePt(DartPoint, FNeckPt, LegLength, dAngle, FNeckPt)

            Dim FMidNeck As Point2d
            FMidNeck.X = gdpRaglanFMidNeck.X + dXOffset
            FMidNeck.Y = gdpRaglanFMidNeck.Y + yOffset
            LegLength = LINELENGTH(DartPoint, FMidNeck)
            LinePt(DartPoint, FMidNeck, LegLength, dAngle, FMidNeck)

            Dim FMidChest As Point2d
            FMidChest.X = gdpFMidChest.X + dXOffset
            FMidChest.Y = gdpFMidChest.Y + yOffset
            LegLength = LINELENGTH(DartPoint, FMidChest)
            LinePt(DartPoint, FMidChest, LegLength, dAngle, FMidChest)

            FNeckPt.X += CenterBicep
            FMidNeck.X += CenterBicep
            FMidChest.X += (CenterBicep / 2)
            FNeckPt.Y = FNeckPt.Y
            AddLineBP(FNeckPt, FMidNeck)
            ' The neck length is added to, not assigned, so the total includes whatever
            ' gdFNeckLength held before this call.
            gdFNeckLength += LINELENGTH(FNeckPt, FMidNeck)
            AddArcBP(FMidNeck, FMidChest, Cap6)

            Dim RaglanPt As Point2d


            FShldPt.X += CenterBicep
            dpTemp.X += CenterBicep
            ' RaglanPt is half the horizontal gap between the front and back shoulder points,
            ' taken from the front. Example: FShldPt.X 4 and dpTemp.X -2 give 3, so RaglanPt.X is
            ' 1. It is the midpoint only while the front point lies to the right.
            LegLength = Math.Abs(FShldPt.X - dpTemp.X) / 2
            RaglanPt.X = FShldPt.X - LegLength
            RaglanPt.Y = FShldPt.Y

            Dim BasePt As Point2d
            LocateMid(FNeckPt, RaglanPt, BasePt)
            LegLength = LINELENGTH(RaglanPt, FNeckPt)
            ' BNeckPt is re-placed at the front raglan length from RaglanPt, so both raglan edges
            ' measure the same.
            Locate(RaglanPt, BNeckPt, LegLength, BNeckPt)

            Dim RaglanMid As Point2d
            LocateMid(BNeckPt, RaglanPt, RaglanMid)

            AddLineBP(FNeckPt, BasePt)
            ' RaglanPt drops 2 only after BasePt and RaglanMid were taken from its higher
            ' position, so moving this line changes both raglan curves.
            RaglanPt.Y = FShldPt.Y - 2
            dpP1.X = RaglanPt.X
            dpP1.Y = RaglanPt.Y + 0.25
            AddArcBP(BasePt, dpP1, RaglanPt)  ' add the front and back raglan lines
            AddLineBP(BNeckPt, RaglanMid)
            AddArcBP(RaglanMid, dpP1, RaglanPt)  ' add the front and back raglan lines


            AddLineBP(BNeckPt, BMidNeck)
            ' The back neck length also adds onto its earlier total.
            gdBNeckLength += LINELENGTH(BNeckPt, BMidNeck)
            AddArcBP(BMidNeck, BMidChest, Cap2)

            XOffset = 0
            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

            dpP0.X = 0
            dpP0.Y = SlvLength - 3
            dpP1.X = 0
            dpP1.Y = SlvLength - 8
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            dpP0.X = FShldPt.X + 1
            dpP0.Y = FShldPt.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

            'lower sleeve if detachable
            If udtStyle.SleeveDetachable Then
                dpP0.X = -1
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
                DrawText(dpP0, 126)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(126, colSleeveShort, True)
                End If
                dpP0.X = 0
                dpP0.Y = -5
                SeparatePieces(126, dpP0)
            End If

            ' The cap differences are cleared so later pieces do not pick up values from an
            ' earlier sleeve.
            gdCapDiff = 0
            gdBCapDiff = 0

            gdSleeveSloperYOffset = SlvLength
            ' The bicep width and sloper offset are left here for placing later pieces.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt) 'this is to move the patch pockets up and to the side

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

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
            ' A fixed 0.15 plus the cap-ease setting is added to each armhole length before the
            ' cap is shaped.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.7 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            ' Each half bicep is the flat leg of a right triangle whose slope is the capline and
            ' whose height is Cap. If Cap exceeds a capline, Math.Sqrt returns NaN rather than
            ' throwing. Example: BCapline 10.5, FCapline 9.5 and CapHeight 0.7 give Cap 7, BBicep
            ' about 7.83 and FBicep about 6.42.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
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
            ' Equals (FBicep - BBicep) / 2, the shift that centres the whole bicep on x = 0. With
            ' the figures above it is about -0.705.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = udtSetting.SleeveHemCir / 4
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            ' A negative distance is passed here, so Cap2 is moved a quarter inch from where the
            ' two lines cross.
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)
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

            ' Layer 119 holds the back and 120 the front. DrawText, AddSeams and SeparatePieces
            ' all rely on these same numbers.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            '***BACK***
            '***UPPER BICEP SLEEVE CALCS***
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            ' Cap2 is first set a straight-line distance from Cap1 equal to the lower-arm length
            ' still left after the underarm arc. LocatePtArc below then works from this position.
            Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)

            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = DEG2RAD(10) '10-add to width of back to remove
            LegLength = LINELENGTH(BUArmPt, DartPoint)
            ' Each point is swung about DartPoint at its own distance, so LegLength must be
            ' recomputed before every LinePt. The back turns by -dAngle and the front by +dAngle.
            LinePt(DartPoint, BUArmPt, LegLength, -dAngle, BUArmPt)
            LegLength = LINELENGTH(Cap1, DartPoint)
            LinePt(DartPoint, Cap1, LegLength, -dAngle, Cap1)
            LegLength = LINELENGTH(Cap2, DartPoint)
            LinePt(DartPoint, Cap2, LegLength, -dAngle, Cap2)

            LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)
            ' x and y move the bodice raglan points so the bodice mid-arm lands on Cap2. Cap2 then
            ' becomes the pivot for turning them onto the sleeve.
            x = Cap2.X - gdpBMidArm.X
            y = Cap2.Y - gdpBMidArm.Y
            DartPoint.X = Cap2.X
            DartPoint.Y = Cap2.Y

            dpP1.X = gdpBShldPt.X + x
            dpP1.Y = gdpBShldPt.Y + y
            dpP2.X = 0
            dpP2.Y = SlvLength + 0.25
            ' The turn lines the moved shoulder point up with a point just above the sleeve top.
            ' The back aims 0.25 above SlvLength and the front aims 1.25 above.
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

            ' Neck points take the full bicep centring shift. pgb is only the middle point of the
            ' arc, so it takes half.
            p3b.X = p3b.X + CenterBicep
            p4b.X = p4b.X + CenterBicep
            pgb.X = pgb.X + (CenterBicep / 2)

            '   ***FRONT***
            '***UPPER BICEP SLEEVE CALCS***
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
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
            ' Adds to the running front neck length rather than assigning it, so the value keeps
            ' growing with each call.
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
            LegLength = LINELENGTH(pgc, p3f)
            ' Pulls p3b along its line from pgc to the same distance as p3f, so both shoulder
            ' seams are equal in length.
            Locate(pgc, p3b, LegLength, p3b)
            LocateMid(p3b, pgc, dpP4)
            AddLineBP(p3f, dpP3)

            ' pgc is lowered only after dpP3 is taken. Every later use of pgc, including the back
            ' shoulder arc, ends at this lowered point.
            pgc.Y = p1f.Y - 2
            dpP1.X = pgc.X
            dpP1.Y = pgc.Y + 0.25
            AddArcBP(dpP3, dpP1, pgc)

            FElbowPt.X = FElbowPt.X + CenterBicep
            BElbowPt.X = BElbowPt.X + CenterBicep

            ' Drawing uses the style text, while the seam allowances further down use the numeric
            ' udtStyle.SleeveSeam. Only values 1 to 3 get a hem allowance.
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
                    ' The elbow is re-set a fixed depth below the turned underarm point,
                    ' discarding the earlier ShldElbow height.
                    FElbowPt.Y = FUarmPt.Y - udtSetting.SleeveElbowDepth
                    AddLineBP(FUarmPt, FElbowPt)

                    Dim Incairy As Double = 0

                    'add 1.5" for hemline to get angle (because wrist line is not square to arle line on sleeve)
                    dpP0.X = 0
                    dpP0.Y = 2
                    dpP1.X = 0
                    dpP1.Y = SlvLength
                    ' This flare angle is also used by the back Flared case (negated), so nothing
                    ' between here and the back hem may reassign dAngle, and the front must be
                    ' drafted before the back.
                    dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)
                    dpP1.X = FElbowPt.X
                    dpP1.Y = 0
                    Incairy = LINELENGTH(FElbowPt, dpP1)
                    ' Swings the drop from the elbow down to y = 0 by the flare angle to give the
                    ' wrist.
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
            AddLineBP(pgc, dpP0)
            dpP0.X = pgc.X + 4
            dpP0.Y = SlvLength - 6
            dpP1.X = pgc.X + 4
            dpP1.Y = SlvLength - 10
            DrawBiasGrainline(dpP0, dpP1, gd45Angle)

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
                        DartAngle = CalcAngle(P4, dpP1, P5)
                        ' Turns P5 about P4 by twice its angle from horizontal, so the hem turn-up
                        ' mirrors the seam slope. The next line then resets it to the full hem
                        ' width.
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

            ' Brings the back underarm and wrist down to the front heights so both pieces share
            ' one hem level. Every back wrist case below relies on this Y.
            BUArmPt.Y = FUarmPt.Y
            BWristPt.Y = FWristPt.Y

            ' The back notch is a circle and the front notch at Cap6 is a rectangle, so the two
            ' pieces can be told apart.
            FilledCircleMarking(Cap2)
            AddArcBP(BUArmPt, Cap1, Cap2)
            dpP1.X = pgc.X
            dpP1.Y = pgc.Y + 0.25

            AddLineBP(p3b, dpP4)
            AddArcBP(dpP4, dpP1, pgc)

            AddLineBP(p3b, p4b)
            gdBNeckLength = gdBNeckLength + LINELENGTH(p3b, p4b)
            AddArcBP(p4b, pgb, Cap2)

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

                    ' Keeps the back elbow level with the front elbow.
                    BElbowPt.Y = FElbowPt.Y
                    AddLineBP(BUArmPt, BElbowPt)

                    'add 1.5" for hemline to get angle (because wrist line is not square to arle line on sleeve)
                    dpP1.X = BElbowPt.X
                    dpP1.Y = 0
                    LegLength = LINELENGTH(BElbowPt, dpP1)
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

            ' Measured after the underarm points have been turned and levelled, so it can differ
            ' from Bicep.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = p1b.X - 3
            dpP0.Y = p1b.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
            DrawText(dpP0, 119)

            dpP0.X = p1f.X + 1
            dpP0.Y = p1f.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"
            DrawText(dpP0, 120)

            ' Seams are added while both pieces are still together, before the front layer is
            ' moved 5 to the right.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            dpP0.X = 5
            dpP0.Y = 0
            SeparatePieces(120, dpP0)

            ' These are cleared after the draft so later drafts start from zero.
            gdCapDiff = 0
            gdBCapDiff = 0
            gdSleeveSloperYOffset = SlvLength

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

	Friend Sub RaglanNoDartSleeve()

		Dim XDif As Double
		Dim YDif As Double
		Dim FSE As Point2d
		Dim FGE As Point2d
		Dim FShldPt As Point2d
		Dim BF4 As Point2d
		Dim BSE As Point2d
		Dim BGE As Point2d
		Dim BMidChest As Point2d
		Dim BF3 As Point2d

		Try
			FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
			CapHeight = 0.7 - gdCapIncrement
			Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
			BBicep = Sqrt(BCapline ^ 2 - Cap ^ 2)
			FBicep = Sqrt(FCapline ^ 2 - Cap ^ 2)
			Bicep = BBicep + FBicep

			' The elbow uses the smaller of drafted and measured bicep, less a little ease.
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - (1 / 8)
			Else
				Elbow = Bicep - (1 / 4)
			End If

			FElbow = udtSetting.SleeveElbowCir / 2
			BElbow = udtSetting.SleeveElbowCir / 2
			SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
			UArmLength = udtSetting.SleeveLength
			' Offset of the bicep midpoint from the centre line, e.g. BBicep 8 and FBicep 9 give
			' 0.5.
			CenterBicep = -(BBicep - (Bicep / 2))
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
			dHalfWrist = udtSetting.SleeveHemCir / 4
			dpP0.X = -(BBicep - (BBicep / 8))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8)
			dpP1.Y = SlvLength
			Distance = BBicep / 8
			Call Locate(dpP0, dpP1, Distance, Cap1)
			PtA.X = -(BBicep - (BBicep / 2))
			PtA.Y = UArmLength
			PtB.X = -(Elbow / 4)
			PtB.Y = ShldElbow
			PtC.X = -(Bicep / 8)
			PtC.Y = SlvLength
			PtD.X = -(BBicep - (BBicep / 8))
			PtD.Y = UArmLength

			Call FindInt(PtA, PtB, PtC, PtD, Cap2)
			Call Locate(Cap2, PtA, -(1 / 4), Cap2)

			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Call Locate(dpP0, dpP1, Distance, Cap3)

			dpP0.X = (FBicep / 2) + (FBicep / 4)
			dpP0.Y = UArmLength
			dpP1.X = Bicep / 8
			dpP1.Y = SlvLength
			Distance = FBicep / 4
			Call Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.X = Bicep / 8
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2) + (FBicep / 4)
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Call Locate(dpP0, dpP1, Distance, Cap5)

			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength
			BElbowPt.X = -BElbow
			BElbowPt.Y = ShldElbow
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength
			FElbowPt.X = FElbow
			FElbowPt.Y = ShldElbow

			FShldPt.X = 0
			FShldPt.Y = FUarmPt.Y + Cap + gdFShLth
			BMidChest.X = CenterBicep
			BMidChest.Y = FUarmPt.Y + Cap
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			dpP1.X = BUArmPt.X + (1 / 4)
			dpP1.Y = BUArmPt.Y
			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
			' Places the back raglan point so the arc BUArmPt-Cap1 plus this segment equals the
			' body's lower back armhole, keeping the seams the same length.
			Call Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)
			Call LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)
			' This shift moves the body's mid-armhole onto Cap2, and the shoulder, neck and chest
			' points are carried by the same shift before rotating about Cap2.
			XDif = Cap2.X - gdpBMidArm.X
			YDif = Cap2.Y - gdpBMidArm.Y
			dpP1.X = gdpBShldPt.X + XDif
			dpP1.Y = gdpBShldPt.Y + YDif
			dpP2.X = 0
			dpP2.Y = SlvLength + 0.25
			dAngle = CalcAngle(Cap2, dpP1, dpP2)
			BSE.X = gdpRaglanBMidNeck.X + XDif
			BSE.Y = gdpRaglanBMidNeck.Y + YDif
			LegLength = LINELENGTH(DartPoint, BSE)
			Call LinePt(Cap2, BSE, LegLength, dAngle, BSE)
			BGE.X = gdpBMidChest.X + XDif
			BGE.Y = gdpBMidChest.Y + YDif
			LegLength = LINELENGTH(DartPoint, BGE)
			Call LinePt(Cap2, BGE, LegLength, dAngle, BGE)
			' Neck points take the full centre offset, chest points only half.
			BSE.X = BSE.X + CenterBicep
			BGE.X = BGE.X + CenterBicep / 2

			dpP1.X = FUarmPt.X - (1 / 4)
			dpP1.Y = FUarmPt.Y
			FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
			' The front point is found the same way from the lower front armhole length, using a
			' straight segment beyond the arc.
			Call Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

			XDif = Cap6.X - gdpFMidArm.X
			YDif = Cap6.Y - gdpFMidArm.Y
			dpP1.X = gdpFShldPt.X + XDif
			dpP1.Y = gdpFShldPt.Y + YDif
			dpP2.X = 0
			dpP2.Y = SlvLength + 1.25
			dAngle = CalcAngle(Cap6, dpP1, dpP2)
			FSE.X = gdpRaglanFMidNeck.X + XDif
			FSE.Y = gdpRaglanFMidNeck.Y + YDif
			LegLength = LINELENGTH(DartPoint, FSE)
			Call LinePt(Cap6, FSE, LegLength, dAngle, FSE)
			FGE.X = gdpFMidChest.X + XDif
			FGE.Y = gdpFMidChest.Y + YDif
			LegLength = LINELENGTH(DartPoint, FGE)
			Call LinePt(Cap6, FGE, LegLength, dAngle, FGE)
			FSE.X = FSE.X + CenterBicep
			FGE.X = FGE.X + CenterBicep / 2
			Call LocateMid(FSE, BSE, FShldPt)
			Call Locate(BSE, FShldPt, 2, BF3)
			Call Locate(FSE, FShldPt, 2, BF4)
			LegLength = LINELENGTH(BF3, BMidChest)
			Call Locate(BMidChest, BF4, LegLength, BF4)
			Call LocateMid(BF4, BF3, P0)

			BF4.X = P0.X
			BF4.Y = P0.Y
			BF3.X = P0.X
			BF3.Y = P0.Y
			Call Locate(BF4, FSE, 1, FSE)
			Call Locate(BF3, BSE, 1, BSE)

			' Resetting each raglan line to the body's upper armhole length makes the sleeve and
			' bodice raglan seams match.
			Call Locate(Cap6, FSE, gdFUpperArmLength, FSE)
			Call Locate(Cap2, BSE, gdBUpperArmLength, BSE)

			' Circle marks the back and rectangle marks the front, as on the oversized sleeve.
			FilledCircleMarking(Cap2)
			AddArcBP(BUArmPt, Cap1, Cap2)
			Call LocateMid(FSE, BSE, P0)
			' Lowers the midpoint so the neck edge curves instead of lying straight.
			P0.Y = P0.Y - 0.1
			AddArcBP(BSE, P0, FSE)
			LegLength = LENGTHOFARC(BSE, P0, FSE)
			' Adds half the neck arc to each total rather than setting it, so every call grows
			' both neck lengths.
			gdFNeckLength = gdFNeckLength + LegLength / 2
			gdBNeckLength = gdBNeckLength + LegLength / 2
			AddLineBP(BSE, Cap2)
			FilledRectangleMarking(Cap6)
			dpP1.X = FUarmPt.X - (1 / 4)
			dpP1.Y = FUarmPt.Y
			AddArcBP(FUarmPt, dpP1, Cap6)
			AddLineBP(FSE, Cap6)

			XOffset = 0
			Call DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

			'Draw the Grainline
			dpP0.X = 0
			dpP0.Y = SlvLength - 3
			dpP1.X = dpP0.X
			dpP1.Y = SlvLength - (3 + 5)
			DrawBiasGrainline(dpP0, dpP1, gd45Angle)

			'Draw the Text
			dpP0.X = CenterBicep
			dpP0.Y = 5
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, 119)
			If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

			If udtStyle.SleeveDetachable Then
				dpP0.X = -1
				dpP0.Y = FWristPt.Y + 4
				gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
				Call DrawText(dpP0, 126)
				If udtSetting.SeamAll > 0 Then AddSeams(126, colSleeveShort, True)

				dpP0.X = 0
				dpP0.Y = -5
				Call SeparatePieces(126, dpP0)
			End If

			gdCapDiff = 0
			gdBCapDiff = 0
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try

	End Sub

    ''' <summary>
    ''' Builds a straight flange strip on layer 120, then always adds the bound armhole facing.
    ''' </summary>
    Friend Sub ShortFlangeSleeve()
        'My rough sketch for sleeve

        Dim dLength As Double
        Dim dHeight As Double
        Dim scHt As Double
        Try


            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            ' The flange is exactly the upper armhole with no fullness, and 6 deep with its
            ' markings at mid-height.
            dLength = gdBArmTop + gdFArmTop
            dHeight = 6
            dpP0.X = 0
            dpP0.Y = dHeight / 2
            dpP1.X = dLength
            dpP1.Y = dHeight / 2
            DrawMarkings(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledRectangleMarking(dpP1)

            dpP0.X = 0 'left end
            dpP0.Y = dHeight
            dpP1.X = 0
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = dLength 'right end
            dpP0.Y = dHeight
            dpP1.X = dLength
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = dLength / 2
            dpP0.Y = 0
            dpP1.X = dLength / 2
            dpP1.Y = 0.25
            DrawNotch(dpP0, dpP1)
            dpP0.X = dLength / 2
            dpP0.Y = dHeight
            dpP1.X = dLength / 2
            dpP1.Y = dHeight - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = scHt
            dpP0.Y = 0
            dpP1.X = dLength - scHt
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = scHt
            dpP0.Y = dHeight
            dpP1.X = dLength - scHt
            dpP1.Y = dHeight
            AddLineBP(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, 0)

            End If

            dpP0.X = dLength / 2
            dpP0.Y = 2
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 120)

            dpP0.X = 5
            dpP0.Y = 0
            SeparatePieces(120, dpP0)

            BoundArmholeFacing()

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try


    End Sub

	Friend Sub SlitSleeve()
		
		Dim Back1 As Double
		Dim sleevehem As Double
		Dim Fore1 As Double
		
		Try
			
			GetSleeveCapline(FCapline, BCapline, CapHeight)
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
			
			' A cap of 4 or less sets the shirt-sleeve flag.
			If Cap <= 4 Then
				gbShirtSleeve = True
			Else
				gbShirtSleeve = False
			End If
			
			BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			
			Bicep = BBicep + FBicep
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If
			
			' Elbow above feeds only PtB; the elbow points use SleeveElbowCir.
			FElbow = udtSetting.SleeveElbowCir / 2
			BElbow = udtSetting.SleeveElbowCir / 2
			
			SlvLength = Cap + udtSetting.SleeveLength
			' With UArmLength equal to SleeveLength, the wrist points land at Y = 0.
			UArmLength = udtSetting.SleeveLength
			
			CenterBicep = -(BBicep - (Bicep / 2))
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
			
			' Hem half-width is half the smaller of hem circumference and bicep. Example: bicep
			' 14, hem 16 gives 7 each side.
			If Bicep > udtSetting.SleeveHemCir Then
				sleevehem = udtSetting.SleeveHemCir / 2
			Else
				sleevehem = Bicep / 2
			End If
			
			
			dpP0.X = -(BBicep - (BBicep / 8))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8)
			dpP1.Y = SlvLength
			Distance = BBicep / 8
			Locate(dpP0, dpP1, Distance, Cap1)
			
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
			
			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Locate(dpP0, dpP1, Distance, Cap3)
			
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
			BWristPt.X = -sleevehem
			BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
			
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength
			FElbowPt.X = FElbow
			FElbowPt.Y = ShldElbow
			FWristPt.X = sleevehem
			FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
			
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)
			
			' ArmholeType 3 draws the cap as one arc from the back underarm over the top; its
			' whole length goes to gdFCapLength and gdBCapLength is 0.
			Select Case udtStyle.ArmholeType
				Case 3
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = -0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, BUArmPt)
					gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
					gdBCapLength = 0
				Case Else
					dpP1.X = -BBicep + 0.25
					dpP1.Y = BUArmPt.Y
					AddArcBP(BUArmPt, dpP1, Cap1)
					BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
					AddLineBP(Cap1, Cap3)
					BCap2 = LINELENGTH(Cap1, Cap3)
					Locate(Cap1, Cap3, 1.5, dpEasePt)
					
					EaseCircleMarking(dpEasePt)
					
					Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
					
					FilledCircleMarking(P0)
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = -0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, Cap3)
					BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
					gdBCapLength = BCap1 + BCap2 + BCap3
				
			End Select
			
			AddLineBP(BUArmPt, BWristPt)
			
			' The wrist points are ±sleevehem, so P0 is always at X = 0 on the hem.
			LocateMid(BWristPt, FWristPt, P0)
			AddLineBP(BWristPt, P0)
			Back1 = LINELENGTH(BWristPt, P0)
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = SlvLength
			AddLineBP(dpP0, dpP1)
			
			
			CircleMarking(dpP0)
			
			' The slit edge bows 0.25 toward the back from 2 below the cap top to 2 above the hem;
			' the front layer mirrors it at +0.25.
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = -0.25
			dpP1.Y = SlvLength / 2
			dpP2.X = 0
			dpP2.Y = P0.Y + 2
			AddArcBP(dpP0, dpP1, dpP2)
			CircleMarking(dpP2)
			
			dpP0.X = 0
			dpP0.Y = P0.Y + 2
			AddLineBP(dpP0, P0)
			
			' P4 lies 3 up the slit from the hem and is marked only when there is a cuff.
			Locate(P0, dpP0, 3, P4)
			
			If udtStyle.SleeveCuff > 0 Then
				CircleMarking(P4)
			End If
			
			dpP0.X = -1
			dpP0.Y = BWristPt.Y + 1
			dpP1.X = -1
			dpP1.Y = SlvLength - 2
			
			DrawGrainline(dpP0, dpP1)
			
			'Layer 120 = Uarm
			gActiveCAD.SetLayer(-1, 120)
			gActiveCAD.SetColor(-1, colUSleeve)
			
			Select Case udtStyle.ArmholeType
				Case 3
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = 0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, FUarmPt)
				Case Else
					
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
					gdFCapLength = FCap1 + FCap2 + FCap3
					
					EaseCircleMarking(Cap4)
					
					Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
					FilledRectangleMarking(dpP1)
					
				
			End Select
			
			AddLineBP(FUarmPt, FWristPt)
			AddLineBP(P0, FWristPt)
			
			Fore1 = LINELENGTH(P0, FWristPt)
			' Writes the drawn hem width back into the setting: in the example above it becomes
			' 14, so a hem wider than the bicep is clamped for later reads.
			udtSetting.SleeveHemCir = Fore1 + Back1
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = SlvLength
			AddLineBP(dpP0, dpP1)
			
			
			CircleMarking(dpP0)
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0.25
			dpP1.Y = SlvLength / 2
			dpP2.X = 0
			dpP2.Y = P0.Y + 2
			AddArcBP(dpP0, dpP1, dpP2)
			CircleMarking(dpP2)
			
			dpP0.X = 0
			dpP0.Y = P0.Y + 2
			AddLineBP(dpP0, P0)
			
			Locate(P0, dpP0, 3, P4)
			
			If udtStyle.SleeveCuff > 0 Then
				CircleMarking(P4)
			End If
			
			
			CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
			
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
			
			dpP0.X = 1
			dpP0.Y = BWristPt.Y + 1
			dpP1.X = 1
			dpP1.Y = SlvLength - 2
			DrawGrainline(dpP0, dpP1)
			
			dpP0.X = FUarmPt.X - 3
			dpP0.Y = FUarmPt.Y - 1
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve Front"
			DrawText(dpP0, 120)
			
			dpP0.X = Cap1.X
			dpP0.Y = Cap2.Y - 5
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve Back"
			DrawText(dpP0, 119)
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(119, colSleeve, True)
			End If
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(120, colUSleeve, True)
			End If
			
			' Both layers were drafted against the same centre line X = 0 until the back piece is
			' separated.
			dpP0.X = -3
			dpP0.Y = 0
			SeparatePieces(119, dpP0)
			
			' The wrist is at Y = 0, so this equals Cap + SleeveLength.
			gdSleeveOverarmLength = SlvLength - BWristPt.Y
			
			
		Catch ex As Exception
			
			Dim methodName As String = reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(methodName, ex)
			
		End Try
	End Sub

    ''' <summary>
    ''' Draws a lens of two arcs on layer 128, with no Try block. Its chord is gdFArmBot + gdBArmBot
    ''' long, and it stands 3 across, 1.5 on each side of the chord.
    ''' </summary>
    Friend Sub SleeveGusset()
        ' This local LegLength hides the module field of the same name.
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
        ' LocatePtArc moves LineEnd to gdFArmBot + gdBArmBot along the top arc. Its Y is then
        ' reset to 0 so that both arcs share the same ends.
        LineEnd.Y = LineStart.Y
        AddArcBP(LineStart, ArcPoint, LineEnd)
        AddArcBP(LineStart, HalfHemArcPoint, LineEnd)
        '
        LocatePtArc(LineStart, ArcPoint, LineEnd, gdBArmBot, P0)
        ' Each arc gets a circle gdBArmBot from LineStart. LineStart carries the filled circle and
        ' LineEnd the filled rectangle, the same marks the sleeves use at the back and front
        ' armhole bottoms.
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
        ' Style 16 moves the gusset 22 to the right; every other style moves it 8.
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

    ''' <summary>
    ''' Drafts the sleeve as two pieces split along X = 0: the back on layer 119 at negative X, the
    ''' front on layer 120 at positive X. The cap top is at Y = SlvLength and the underarm line at Y
    ''' = UArmLength.
    ''' </summary>
    Friend Sub CenterPlacketSleeve()
        Dim dpBotWrstBrk As Point2d = Nothing, dpTopWrstBrk As Point2d = Nothing, dButtonLine As Double = 0

        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)  'Get the Sleeve Curve Numbers
            ' CapHeight scales the average capline. For example, caplines 10 and 9 with CapHeight
            ' 0.5 give 4.75, plus the SleeveCapHeight setting.
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
            ' The capline is the hypotenuse and Cap the height, so the base is the half bicep:
            ' sqrt(10^2 - 6^2) = 8. If Cap exceeds the capline the root is negative, Math.Sqrt
            ' returns NaN, and every point built from it is NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' Elbow takes its value from the measured bicep when the drafted one is wider,
            ' otherwise from the drafted bicep. It only sets PtB.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125 ' For 1/4" ease over the Elbow
            Else
                Elbow = Bicep - 0.25
            End If
            ' The elbow half-widths come straight from the setting, not from Elbow above.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ' The elbow depth is measured down from the underarm line. For example, 17 - 6 puts
            ' the elbow at Y = 11.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            dpP0.X = -(BBicep - (BBicep / 8))     'Upper Cap Notch3 - back location
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)                          'Lower Cap NOtch2 - back location
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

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

            dpP0.X = -(Bicep / 8)                         'Upper Cap Notch3 front location
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))     'Lower Cap Notch2 - front location
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' This is three quarters of the front bicep: FBicep 8 gives 6.
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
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

            ' Draw Back Sleeve
            dpTopWrstBrk.X = 0
            dpTopWrstBrk.Y = SlvLength

            GetWristPts(SlvLength, 0, BWristPt, FWristPt, 0)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' For a round armhole the full cap length, back underarm to front underarm, goes into
            ' gdFCapLength and the back length is zero. The front Round case below relies on this
            ' and sets no lengths.
            Select Case udtStyle.ArmholeType
                Case eArmholeType.Round

                    dpP0.X = 0
                    dpP0.Y = SlvLength

                    dpP1.X = -0.25    'Start of Back Cap First Arc
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, BUArmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
                Case Else

                    dpP1.X = -(BBicep - 0.25)
                    dpP1.Y = SlvLength - Cap
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)

                    dpP1.X = -0.25 'End of Back Cap Last Arc
                    dpP1.Y = SlvLength
                    AddArcBP(dpTopWrstBrk, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpTopWrstBrk, dpP1, Cap3)

                    ' The back cap length is the sum of arc, line and arc, in the same order they
                    ' are drawn.
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)

                    ' This places the notch gdBArmBot from the underarm along the cap, continuing
                    ' past the first arc. For example, gdBArmBot 3.0 with BCap1 2.25 gives 0.75
                    ' along the line.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
            End Select

            AddLineBP(BUArmPt, BWristPt)
            LocateMid(BWristPt, FWristPt, dpBotWrstBrk)

            ' Only the Y of the wrist midpoint is kept; the break point is forced onto the centre
            ' line.
            dpBotWrstBrk.X = dpTopWrstBrk.X
            AddLineBP(BWristPt, dpBotWrstBrk)

            dpP0.X = BWristPt.X + 2 'Grainline top
            dpP0.Y = BUArmPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            ' The back extension is ButtonWidth + 0.25, so a 0.5 button gives 0.75. It runs to
            ' positive X, across the centre line into the front piece's side.
            dButtonLine = udtSetting.ButtonWidth + 0.25

            DrawMarkings(dpTopWrstBrk, dpBotWrstBrk)

            ' Draw button Line
            dpP0.X = dpTopWrstBrk.X + dButtonLine
            dpP0.Y = dpTopWrstBrk.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpBotWrstBrk.Y
            AddLineBP(dpTopWrstBrk, dpP0)
            AddLineBP(dpBotWrstBrk, dpP1)
            AddLineBP(dpP0, dpP1)

            ' Draw the back sleeve locating notch
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawCircleMarking(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = dpBotWrstBrk.Y
            dpP1.X = 0
            dpP1.Y = dpBotWrstBrk.Y - 0.25
            DrawCircleMarking(dpP0, dpP1)

            ' Draw Front Sleeve
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            Select Case udtStyle.ArmholeType
                Case eArmholeType.Round
                    dpP0.X = 0
                    dpP0.Y = SlvLength

                    dpP1.X = 0.25     'Start of Front Cap First Arc
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, FUarmPt)

                ' The front cap mirrors the back: arc, line, arc, but drawn from the top down to
                ' the underarm.
                Case Else

                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpTopWrstBrk, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpTopWrstBrk, dpP1, Cap5)
                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)

                    dpP1.X = FBicep - 0.25
                    dpP1.Y = UArmLength
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

                    gdFCapLength = FCap1 + FCap2 + FCap3

                    EaseCircleMarking(Cap4)

                    ' The front notch is measured from Cap4, past the arc next to the underarm,
                    ' the same way as the back notch.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
            End Select

            AddLineBP(FUarmPt, FWristPt)

            AddLineBP(dpBotWrstBrk, FWristPt)

            ' The front extension is twice the button width plus 0.375, so a 0.5 button gives
            ' 1.375. It runs to negative X, and the button line sits at half of it, 0.6875.
            dButtonLine = udtSetting.ButtonWidth * 2 + 0.375

            DrawMarkings(dpTopWrstBrk, dpBotWrstBrk)

            dpP0.X = dpTopWrstBrk.X - dButtonLine
            dpP0.Y = dpTopWrstBrk.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpBotWrstBrk.Y

            AddLineBP(dpTopWrstBrk, dpP0)
            AddLineBP(dpBotWrstBrk, dpP1)
            AddLineBP(dpP0, dpP1)

            ' Draw Button Location
            dpP0.X = dpTopWrstBrk.X - (dButtonLine / 2)
            dpP0.Y = dpTopWrstBrk.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpBotWrstBrk.Y

            DrawMarkings(dpP0, dpP1)

            ' Draw the Grainline
            dpP0.X = 1
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' Draw the upper sleeve locating notch
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawCircleMarking(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = dpBotWrstBrk.Y
            dpP1.X = 0
            dpP1.Y = dpBotWrstBrk.Y - 0.25
            DrawCircleMarking(dpP0, dpP1)

            ' Draw Piece names (using Set spacing text)
            dpP0.X = dpTopWrstBrk.X + 2
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)

            dpP0.X = dpTopWrstBrk.X - 3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            dpP0.X = -5
            dpP0.Y = 0
            SeparatePieces(119, dpP0)
        Catch ex As Exception
            ' This reports the routine's own name with the error.
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub

	'' add sleeve, with only cap dart
	Friend Sub DartedCapSleeve()
		Dim UpBand As modStructures.Point2d
		UpBand.X = 0
		UpBand.Y = 0
		Dim DnBand As modStructures.Point2d
		DnBand.X = 0
		DnBand.Y = 0
		
		Try
		
		gbShirtSleeve = False
		
		FCapline = gdFArmLength + udtSetting.SleeveCapEase
		BCapline = gdBArmLength + udtSetting.SleeveCapEase
		CapHeight = 0.7 - gdCapIncrement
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
		CenterBicep = -(BBicep - (Bicep / 2))
		' The elbow line is measured down from the underarm by the elbow depth setting.
		ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
		' dHalfWrist is half of the smaller of bicep and hem circumference, so the wrist is never
		' wider than the bicep.
		If Bicep > udtSetting.SleeveHemCir Then
			dHalfWrist = udtSetting.SleeveHemCir / 2
		Else
			dHalfWrist = Bicep / 2
		End If
		
		'' locate front cap point 1
		
		dpP0.X = -(BBicep - (BBicep / 8))
		dpP0.Y = UArmLength
		dpP1.X = -(Bicep / 8)
		dpP1.Y = SlvLength
		Distance = BBicep / 8
		Locate(dpP0, dpP1, Distance, Cap1)
		
		''find front intesection point for the cap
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
		
		'' locate back cap point 2
		dpP0.X = -(Bicep / 8)
		dpP0.Y = SlvLength
		dpP1.X = -(BBicep - (BBicep / 8))
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap3)
		
		''locate front cap point 3
		dpP0.X = (FBicep / 2) + (FBicep / 4)
		dpP0.Y = UArmLength
		dpP1.X = (Bicep / 8)
		dpP1.Y = SlvLength
		Distance = FBicep / 4
		Locate(dpP0, dpP1, Distance, Cap4)
		
		''locate front cap point 4
		dpP0.X = Bicep / 8
		dpP0.Y = SlvLength
		dpP1.X = (FBicep / 2) + (FBicep / 4)
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap5)
		
		Cap0.X = 0
		' The cap top is raised 1.25, matching the depth of the centre cap dart drawn to Cap0.Y -
		' 1.25.
		Cap0.Y = SlvLength + 1.25
		BUArmPt.X = -BBicep
		BUArmPt.Y = UArmLength
		BElbowPt.X = -BElbow
		BElbowPt.Y = ShldElbow
		BWristPt.X = -dHalfWrist
		BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
		FUarmPt.X = FBicep
		FUarmPt.Y = UArmLength
		FElbowPt.X = FElbow
		FElbowPt.Y = ShldElbow
		FWristPt.X = dHalfWrist
		FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
		
		'' FIND DART ANGLE
		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)
		
		dpP1.X = 0
		dpP1.Y = BUArmPt.Y
		DartAngle = INCHtoRAD(BUArmPt, dpP1, 2)
		'' FIND DART
		UpBand.X = BUArmPt.X
		UpBand.Y = BUArmPt.Y
		' Front cap points pivot about the front underarm point, back ones about the back underarm
		' point.
		Pivot2.X = FUarmPt.X
		Pivot2.Y = FUarmPt.Y
		DnBand.X = 0
		DnBand.Y = UArmLength + 1.25
		
		'' add back sleeve angle dart
		dpP1.X = BUArmPt.X + 0.25
		' dpP1 sits 1/4 inside the back underarm point and serves as the through-point of the
		' first cap arc.
		dpP1.Y = BUArmPt.Y
		LegLength = LINELENGTH(UpBand, Cap1)
		LinePt(UpBand, Cap1, LegLength, DartAngle, Cap1)
		AddArcBP(BUArmPt, dpP1, Cap1)
		BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
		LegLength = LINELENGTH(UpBand, Cap2)
		LinePt(UpBand, Cap2, LegLength, DartAngle, Cap2)
		LegLength = LINELENGTH(UpBand, Cap3)
		LinePt(UpBand, Cap3, LegLength, DartAngle, Cap3)
		AddArcBP(Cap1, Cap2, Cap3)
		LocatePtArc(Cap1, Cap2, Cap3, gdBArmBot - BCap1, P0)
		FilledCircleMarking(P0)
		
		''add back bicep width
		dpP1.X = -0.25
		dpP1.Y = Cap0.Y
		LegLength = LENGTHOFARC(Cap0, dpP1, Cap3)
		' The ±0.625 points give a 1.25 dart opening about the arc middle. The ±0.875 points lie
		' 1/4 beyond each leg. The arc must be longer than 1.75 for the first offset to stay
		' positive.
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) - 0.625, P0)
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) + 0.625, P1)
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) - 0.875, P2)
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) + 0.875, P3)
		' dpP1 is overwritten with the arc middle, so the arc must be used before this call.
		LocateMidArc(Cap0, dpP1, Cap3, dpP1)
		dpP0.X = 0
		dpP0.Y = UArmLength + 1.25
		Locate(dpP1, dpP0, 1.25, DnBand)
		DrawDartLeg(P0, DnBand)
		DrawDartLeg(P1, DnBand)
		Locate(dpP1, dpP0, -0.125, P4)
		AddLineBP(P0, P4)
		AddLineBP(P1, P4)
		AddArcBP(Cap3, P3, P1)
		dpP0.X = -0.625
		dpP0.Y = Cap0.Y
		AddArcBP(P0, P2, dpP0)
		dpP0.X = -0.625
		dpP0.Y = Cap0.Y
		dpP1.X = 0
		dpP1.Y = Cap0.Y - 1.25
		dpP2.X = 0.625
		dpP2.Y = Cap0.Y
		DrawDartLeg(dpP0, dpP1)
		DrawDartLeg(dpP2, dpP1)
		dpP1.X = 0
		dpP1.Y = Cap0.Y + 0.125
		AddLineBP(dpP0, dpP1)
		AddLineBP(dpP2, dpP1)
		
		'' add FRONT sleeve angle dart
		dpP1.X = 0.625
		dpP1.Y = Cap0.Y
		LegLength = LINELENGTH(Pivot2, Cap5)
		LinePt(Pivot2, Cap5, LegLength, -DartAngle, Cap5)
		dpP1.X = 0.25
		dpP1.Y = Cap0.Y
		LegLength = LENGTHOFARC(Cap0, dpP1, Cap5)
		' Same 1.25 dart layout as on the back cap arc; the arc must again be longer than 1.75.
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) - 0.625, P0)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) + 0.625, P1)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) - 0.875, P2)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) + 0.875, P3)
		LocateMidArc(Cap0, dpP1, Cap5, dpP1)
		dpP0.X = 0
		dpP0.Y = UArmLength + 1.25
		Locate(dpP1, dpP0, 1.25, DnBand)
		DrawDartLeg(P0, DnBand)
		DrawDartLeg(P1, DnBand)
		Locate(dpP1, dpP0, -0.125, P4)
		AddLineBP(P0, P4)
		AddLineBP(P1, P4)
		AddArcBP(Cap5, P3, P1)
		dpP0.X = 0.625
		dpP0.Y = Cap0.Y
		AddArcBP(P0, P2, dpP0)
		LegLength = LINELENGTH(Pivot2, Cap4)
		LinePt(Pivot2, Cap4, LegLength, -DartAngle, Cap4)
		AddLineBP(Cap4, Cap5)
		dpP1.X = FUarmPt.X - 0.25
		dpP1.Y = FUarmPt.Y
		AddArcBP(Cap4, dpP1, FUarmPt)
        FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
		' Front notch placed gdFArmBot along the cap from the underarm, using the FCap3 just
		' measured.
		Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
		FilledRectangleMarking(dpP1)
		XOffset = 0
		DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)
		gdCapDiff = 0
		gdSleeveSloperYOffset = SlvLength
		gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
		
		''draw sleeve text
		dpP0.X = -1
		dpP0.Y = SlvLength - 3
		gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
		DrawText(dpP0, 119)
		If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
		
		Catch ex As Exception
		Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
		GeneralError(methodName, ex)
		End Try
	End Sub

    ''' <summary>
    ''' Drafts the two-piece sleeve: the back on layer 119 and the front on layer 120, split along
    ''' the BCapPt-P0 seam.
    ''' </summary>
    Friend Sub SplitSleeve()

        Try

            GetSleeveCapline(FCapline, BCapline, CapHeight)


            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight 'cap height

            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2)) ' back bicep
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2)) 'front bicep

            Bicep = BBicep + FBicep 'total bicep

            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25      'circumference of the elbow
            End If

            FElbow = udtSetting.SleeveElbowCir / 2 'front elbow
            BElbow = udtSetting.SleeveElbowCir / 2 'back elbow

            SlvLength = Cap + udtSetting.SleeveLength 'sleeve length
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth 'shoulder to elbow length

            ' The half wrist is the smaller of the hem circumference and the bicep, halved.
            ' Example: Bicep 12 and hem 10 give 5.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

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

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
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

            GetWristPts(SlvLength, 0, BWristPt, FWristPt, 0)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = SlvLength - Cap
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            Dim BCapPt As Point2d

            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            ' BCapPt completes the back lower cap. The arc plus this line equals gdBArmBot.
            Locate(Cap1, dpP0, gdBArmBot - BCap1, BCapPt)

            AddLineBP(Cap1, BCapPt)
            BCap2 = LINELENGTH(Cap1, BCapPt)

            ' With ArmholeType 3, the ease and balance marks are left off both halves.
            If udtStyle.ArmholeType <> 3 Then ' not diego type armhole (dart method )
                Locate(Cap1, Cap3, 1.5, dpEasePt)
                EaseCircleMarking(dpEasePt)
                FilledCircleMarking(BCapPt)
            End If

            AddLineBP(BUArmPt, BWristPt)
            ' P0 is the wrist end of the back/front split seam. It lies two thirds of dHalfWrist
            ' from the back wrist, then 0.5 left. Example: dHalfWrist 4.5 puts it 3 along before
            ' the shift.
            Locate(BWristPt, FWristPt, dHalfWrist * 2 / 3, P0)
            P0.X = P0.X - 0.5

            AddLineBP(BWristPt, P0)
            ' The BCapPt-P0 seam is drawn on the back layer here and again on the front layer, so
            ' each piece has its own copy of the shared edge.
            AddLineBP(BCapPt, P0)

            dpP0.X = BWristPt.X + 0.5
            dpP0.Y = BUArmPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 2
            DrawGrainline(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, BCapPt)
            BCap3 = LENGTHOFARC(dpP0, dpP1, BCapPt)

            ' The three back segments add up to the whole back cap. CalcSleeveCapDiff runs only
            ' after both cap totals are set.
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

            gdFCapLength = FCap1 + FCap2 + FCap3

            If udtStyle.ArmholeType <> 3 Then ' not diego type armhole (dart method )
                EaseCircleMarking(Cap4)
                ' The front balance mark is gdFArmBot minus the front underarm arc, measured from
                ' Cap4 toward Cap5.
                Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                FilledRectangleMarking(dpP1)
            End If

            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(P0, FWristPt)
            AddLineBP(BCapPt, P0)


            dpP0.X = 1
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = Cap1.X
            dpP0.Y = Cap2.Y - 5
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            ' Seams are added to each layer before the back piece is moved aside.
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ' -------------------------------------------------------------------------
    '   PURPOSE: Draw modSleeves with Short Capline
    ' -------------------------------------------------------------------------
    Friend Sub ShortCapSleeve()
        Try

            gbShirtSleeve = False

            ' The capline is the armhole length plus cap ease.
            FCapline = gdFArmLength + udtSetting.SleeveCapEase  ' long slv
            BCapline = gdBArmLength + udtSetting.SleeveCapEase  ' long slv
            ' The cap factor depends on armhole type, less the increment. For example, with an
            ' increment of 0.05, type 2 gives 0.35.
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

            ' The cap is lowered only after both bicep widths are computed. Moving this line up
            ' would narrow the widths too.
            Cap = Cap - 0.5

            ' The elbow never exceeds the measured bicep less 0.125.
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
            ' The short sleeve has no wrist extension. Its hem starts at the front cap point.
            FWristPt.X = Cap4.X
            FWristPt.Y = Cap4.Y

            MidHem.X = 0
            ' The hem midpoint sits 0.5 above the ends, which makes the hem a curve.
            MidHem.Y = FWristPt.Y + 0.5

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' Back Arm
            dpP0.X = 0
            dpP0.Y = FWristPt.Y
            ' The back hem end is where the back cap guide meets the horizontal line through the
            ' front hem end.
            FindInt(Cap3, Cap1, FWristPt, dpP0, BWristPt)

            AddLineBP(BWristPt, Cap3)
            BCap2 = LINELENGTH(BWristPt, Cap3)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap2 + BCap3

            ' The notch is placed at gdBArmTop measured from the cap top.
            Locate(Cap3, BWristPt, gdBArmTop - BCap3, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            LocatePtArc(dpP0, dpP1, Cap5, gdFArmTop, P0)
            FilledRectangleMarking(P0)


            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            gdFCapLength = FCap1 + FCap2

            ' Front Arm
            AddArcBP(BWristPt, MidHem, FWristPt)

            ' With CapDiff at zero, the grainline and notch sit on the centre line.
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

    Friend Sub PuffedCapSleeve()
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength : BCapline = gdBArmLength
            ' SleeveCapHeight is not added here; the fraction is 0.7 less gdCapIncrement, and
            ' ShoulderHeight is added to SlvLength instead.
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
            ' GAmount is a quarter of the extra cap length that gathering adds. Example: tops of 5
            ' and 5 with gathers of 1.4 give 14, and (14 − 10) / 4 = 1.
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4
            ' Each underarm seam is shortened by 1 and each wrist brought 1/8 toward the centre,
            ' all before the rotations below.
            Locate(FUarmPt, FWristPt, 1, FWristPt)
            Locate(BUArmPt, BWristPt, 1, BWristPt)
            FWristPt.X = FWristPt.X - 1 / 8
            BWristPt.X = BWristPt.X + 1 / 8
            '
            LinePt(BWristPt, BUArmPt, 1 / 2, -gdRAngle, MidHem)
            ' MidHem is fixed before the wrist points are rotated, so the hem arc bows through an
            ' unrotated point.
            MidHem.Y = MidHem.Y - 0.1
            '
            Pivot1.X = Cap2.X
            Pivot1.Y = 0
            Pivot2.X = Cap4.X
            Pivot2.Y = 0
            ' DartAngle is the angle at Pivot1 that spans GAmount at the unrotated Cap2. Every
            ' rotation uses 1.5 times it, positive on the back half and negative on the front
            ' half.
            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)
            '###########################################################################
            '############## BACK SLEEVE
            '###########################################################################
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            '
            LegLength = LINELENGTH(Pivot1, BUArmPt)
            ' Each point is rotated about its pivot before it is drawn or measured, so BCap1,
            ' FCap2 and FCap3 are lengths of the spread cap.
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
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            '
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = -1 / 4
            dpP1.Y = SlvLength + 2
            ' The centre cap point is raised 2 above SlvLength, and the notch below sits at the
            ' same height.
            AddArcBP(dpP0, dpP1, Cap3)
            ' The end points of the front arc are set here, but the arc is drawn only after Cap5
            ' has been rotated.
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
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -(DartAngle * 1.5), FWristPt)
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)
            ' The two wrist points turn in opposite directions, so the front is levelled to the
            ' back before the hem arc joins them.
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
            ' The width is measured between the rotated underarm points, so it includes the
            ' spread.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ' -------------------------------------------------------------------------
    '   PURPOSE: Draw dartedsplit sleeves and cuff
    ' -------------------------------------------------------------------------
    Friend Sub DartedSplitSleeve()


        ' Draws a back and a front sleeve piece joined by a dart from the wrist up to the cap.
        ' Back points have negative X, front points positive X. The wrist sits at Y = 0, the
        ' underarm at Y = SleeveLength and the cap top at SlvLength.
        Dim dpTempWrist1 As Point2d
        Dim BCuffLen As Double
        Try
            gbShirtSleeve = False

            GetSleeveCapline(FCapline, BCapline, CapHeight)

            ' Cap height is the average capline times the style factor plus the height setting.
            ' For example, caplines of 10 and 9 with a factor of 0.6 and a setting of 0 give 5.7.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            ' Each bicep half is the other leg of a right triangle with the capline as hypotenuse,
            ' so Cap must stay below both caplines. For example, BCapline 10 and Cap 6 give BBicep
            ' 8. If Cap exceeds a capline, the width becomes NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' The elbow never exceeds the measured bicep less 0.125.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' This is the X of the bicep midpoint. For example, BBicep 8 and FBicep 7 give Bicep
            ' 15 and CenterBicep -0.5.
            CenterBicep = -(BBicep - Bicep / 2)
            ' The elbow depth is measured down from the underarm line.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth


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

            ' Style 0 takes the wrist width from the hem circumference. Any other value takes it
            ' from the cuff length.
            Select Case udtStyle.SleeveCuff

                Case 0
                    BCuffLen = udtSetting.SleeveHemCir

                Case Else
                    BCuffLen = udtSetting.SleeveCuffLength

            End Select


            Dim dTempBackDartWidth As Double = 0.0
            Dim dpTemp1 As Point2d = New Point2d()


            ' Each dart takes one eighth of the cuff, and the half wrist adds one dart width. For
            ' example, a cuff of 8 gives a dart of 1 and dHalfWrist 5, so the wrist spans 10.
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
            gActiveCAD.SetColor(-1, colSleeve)
            ' Back Arm

            'Adding Back Right Arc
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)


            'Adding Back Right Line
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(Cap1, dpP0)

            BCap2 = LINELENGTH(Cap1, dpP0)

            If udtStyle.ArmholeType <> 3 Then
                'Adding Back Arm Ease Marking
                Locate(Cap1, Cap3, 1.5, dpEasePt)
                EaseCircleMarking(dpEasePt)
            End If


            'Adding Back Bottom
            BWristPt.X = BElbowPt.X - 0.5
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength


            'Adding Back Right Arc
            AddArcBP(BUArmPt, BElbowPt, BWristPt)



            'Adding Back Wrist Line 
            dpTemp1.X = BWristPt.X + (BCuffLen) / 4
            dpTemp1.Y = BWristPt.Y


            AddLineBP(BWristPt, dpTemp1)


            dpTempWrist1.X = FWristPt.X - (BCuffLen * 0.75)
            dpTempWrist1.Y = FWristPt.Y


            ' The dart point is midway between the two wrist edge ends, raised to the elbow line.
            ' Both dart legs start here.
            DartPoint = LocateMid1(dpTemp1, dpTempWrist1)
            DartPoint.Y = BElbowPt.Y


            AddLineBP(dpTemp1, DartPoint)

            'Dart in Back for Flounce and Ruffle
            Select Case udtStyleText.SleeveTreatment
                Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"

                    CircleMarking(DartPoint)
                    gdDartLength = LINELENGTH(DartPoint, dpTemp1)
            End Select


            'Flounce and Ruffel Sleeve when stitched together should be wider than the length required only for the
            'treatment pieces

            Select Case udtStyleText.SleeveTreatment

                Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset", "Dart Seam Flounce", "Dart Seam Ruffle"
                    ' This notch marks 1.0 up the dart leg from the wrist.
                    Locate(dpTemp1, DartPoint, 1.0, dpP1)
                    CircleMarking(dpP1)

            End Select

            ' adding back left dart lines 
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddLineBP(DartPoint, dpP1)

            Select Case udtStyleText.SleeveTreatment
                Case "Dart Seam Flounce", "Dart Seam Ruffle"

                    ' For dart-seam treatments, the dart length covers both legs: wrist to dart
                    ' point and dart point to cap.
                    LegLength = LINELENGTH(DartPoint, dpTemp1)
                    gdDartLength = LegLength + LINELENGTH(DartPoint, dpP1)
            End Select


            dpP2.X = BWristPt.X + 1.5
            dpP2.Y = BElbowPt.Y + 1
            dpP1.X = BWristPt.X + 1.5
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
            LegLength = LINELENGTH(dpP0, Cap3)

            'adding leg of back cap
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)
            ' The back cap length is the sum of the arc, the line and the leg, and it includes the
            ' dart-top line.
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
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

            'Setting Front Cap Length to Global 
            gdFCapLength = FCap1 + FCap2 + FCap3


            ' Princess style does not have Ease
            If udtStyle.ArmholeType <> 3 Then
                ' Marking Cap 
                EaseCircleMarking(Cap4)

                ' The distance into the next segment is the armhole notch distance minus the first
                ' segment, so the notch falls at the same distance along the cap as on the
                ' armhole. For example, gdFArmBot 3 with FCap3 2 places it 1 past Cap4.
                Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                FilledRectangleMarking(dpP1)
            End If

            If udtStyle.ArmholeType <> 3 Then
                dpP0.X = Cap2.X + 0.23
                dpP0.Y = Cap2.Y

                Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
                FilledCircleMarking(P0)
            End If
            'Marking the Grainline on the Sleeve
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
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
            SeparatePieces(119, dpP0)

            Select Case udtStyleText.SleeveTreatment

                Case "Dart Seam Flounce", "Dart Seam Ruffle", "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
                    XOffset = 0
                    DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)
            End Select

        Catch ex As Exception
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
            Return
        End Try

    End Sub

	''' <summary>
	''' Flange sleeve: back half left of X = 0, front half right, wrist at Y = 0, cap top at Y =
	''' SlvLength. The back cap and underarm move 4 left and the front 4 right, leaving a 4-wide
	''' flange panel on each side of the cap top.
	''' </summary>
	Friend Sub FlangeSleeve()
		
		'Layer 119 = Back sleeve
		
		Try
			
			gbShirtSleeve = False
			
			FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
			
			CapHeight = 0.7 - gdCapIncrement
			' Example: both caplines 10, no increment or ease gives CapHeight 0.7, Cap 7 and each
			' half bicep sqrt(100 - 49) ≈ 7.14. Cap must stay below both caplines; Math.Sqrt of a
			' negative returns NaN, not an error.
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapEase
			BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			
			Bicep = BBicep + FBicep
			' Elbow is the measured bicep less 1/8 when the drafted bicep is larger, otherwise the
			' drafted bicep less 1/4.
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If
			
			FElbow = Elbow / 2
			BElbow = Elbow / 2
			SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
			
			' The underarm line sits SleeveLength + ShoulderHeight above the wrist.
			UArmLength = SlvLength - Cap
			
			CenterBicep = -(BBicep - (Bicep / 2))
			
			ShldElbow = (UArmLength / 2) + 1
			dHalfWrist = (udtSetting.SleeveHemCir / 4)
			
			dpP0.X = -(BBicep - (BBicep / 8))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8)
			dpP1.Y = SlvLength
			Distance = BBicep / 8
			Locate(dpP0, dpP1, Distance, Cap1)
			Cap1.X = Cap1.X - 4
			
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
			Cap2.X = Cap2.X - 4
			
			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Locate(dpP0, dpP1, Distance, Cap3)
			
			dpP0.X = (FBicep / 2) + (FBicep / 4)
			dpP0.Y = UArmLength
			dpP1.X = (Bicep / 8)
			dpP1.Y = SlvLength
			Distance = FBicep / 4
			Locate(dpP0, dpP1, Distance, Cap4)
			Cap4.X = Cap4.X + 4
			
			dpP0.X = (Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2) + (FBicep / 4)
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Locate(dpP0, dpP1, Distance, Cap5)
			
			
			BUArmPt.X = -BBicep - 4
			BUArmPt.Y = UArmLength
			FUarmPt.X = FBicep + 4
			FUarmPt.Y = UArmLength
			BWristPt.X = BUArmPt.X
			BWristPt.Y = 0
			FWristPt.X = FUarmPt.X
			FWristPt.Y = 0
			
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)
			
			dpP1.X = BUArmPt.X + 0.25
			dpP1.Y = BUArmPt.Y
			AddArcBP(BUArmPt, dpP1, Cap1)
			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
			P0.X = Cap3.X - 4
			P0.Y = Cap3.Y
			AddLineBP(Cap1, P0)
			BCap2 = LINELENGTH(Cap1, P0)
			' The notch distance is gdBArmBot less the arc BCap1 already used, so it counts on
			' from the end of the underarm arc.
			Locate(Cap1, P0, gdBArmBot - BCap1, dpP0)
			FilledCircleMarking(dpP0)
			
			dpP0.X = 0
			dpP0.Y = SlvLength
			dpP1.X = -0.25
			dpP1.Y = SlvLength
			AddArcBP(dpP0, dpP1, Cap3)
			BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
			' Back cap length is the underarm arc, the straight run and the top arc together.
			gdBCapLength = BCap1 + BCap2 + BCap3
			
			' Flange panel beside the top arc: a box between Cap3 and P0, as tall as BCap3.
			dpP0.X = Cap3.X
			dpP0.Y = Cap3.Y + BCap3
			AddLineBP(Cap3, dpP0)
			dpP1.X = P0.X
			dpP1.Y = P0.Y + BCap3
			AddLineBP(P0, dpP1)
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = P0.X
			dpP0.Y = BWristPt.Y
			DrawMarkings(P0, dpP0)
			dpP0.X = Cap3.X
			dpP0.Y = FWristPt.Y
			DrawMarkings(Cap3, dpP0)
			
			
			dpP0.X = 0
			dpP0.Y = SlvLength
			dpP1.X = 0.25
			dpP1.Y = SlvLength
			AddArcBP(dpP0, dpP1, Cap5)
			FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
			P1.X = Cap5.X + 4
			P1.Y = Cap5.Y
			AddLineBP(Cap4, P1)
			FCap2 = LINELENGTH(Cap4, P1)
			dpP1.X = FUarmPt.X - 0.25
			dpP1.Y = FUarmPt.Y
			AddArcBP(Cap4, dpP1, FUarmPt)
			FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
			gdFCapLength = FCap1 + FCap2 + FCap3
			
			dpP0.X = Cap5.X
			dpP0.Y = Cap5.Y + FCap1
			AddLineBP(Cap5, dpP0)
			dpP1.X = P1.X
			dpP1.Y = P1.Y + FCap1
			AddLineBP(P1, dpP1)
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = P1.X
			dpP0.Y = BWristPt.Y
			DrawMarkings(P1, dpP0)
			dpP0.X = Cap5.X
			dpP0.Y = FWristPt.Y
			DrawMarkings(Cap5, dpP0)
			
			' Same rule as the back notch, using gdFArmBot and FCap3.
			Locate(Cap4, P1, gdFArmBot - FCap3, dpP1)
			FilledRectangleMarking(dpP1)
			
			AddLineBP(BUArmPt, BWristPt)
			AddLineBP(FUarmPt, FWristPt)
			
			' Hem allowance is added only for SleeveCuff 0 with seams on; any value other than 0
			' or 7 gets a plain wrist line.
			If udtStyle.SleeveCuff = 0 Then
				DrawHemline(BWristPt, FWristPt)
				If udtSetting.SeamAll > 0 Then
					AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
				End If
			ElseIf udtStyle.SleeveCuff = 7 Then
				DrawHemline(BWristPt, FWristPt)
				StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
			Else
				AddLineBP(BWristPt, FWristPt)
			End If
			
			gdFinWrist = LINELENGTH(BWristPt, FWristPt)
			
			gdCapDiff = 0
			gdSleeveSloperYOffset = SlvLength
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = BWristPt.Y + 1
			
			DrawGrainline(dpP0, dpP1)
			
			dpP0.X = -CapDiff
			dpP0.Y = SlvLength
			dpP1.X = -CapDiff
			dpP1.Y = SlvLength - 0.25
			
			DrawNotch(dpP0, dpP1)
			
			dpP0.X = -1
			dpP0.Y = SlvLength - 3
			
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			DrawText(dpP0, 119)
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(119, colSleeve, True)
			End If
		Catch ex As Exception
			Dim methodName As String = reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(methodName, ex)
			
			
		End Try
	End Sub

    ''' <summary>
    ''' Draws a two-piece sleeve, with the back on layer 119 and the upper on layer 120. It also
    ''' stores the back and front cap lengths in gdBCapLength and gdFCapLength.
    ''' </summary>
    Friend Sub TwoPcCurvedSeamSleeve()
        Dim pE As New Point2d

        Try

#Region "GetPoints"
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the mean capline times CapHeight plus the setting. For example, (12 +
            ' 10) / 2 × 0.4 + 0.5 = 4.9.
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            ' BBicep is the level leg of a right triangle with the back capline as its slope and
            ' Cap as its height. For example, BCapline 12 and Cap 4.9 give √(144 − 24.01) ≈ 10.95.
            ' If Cap exceeds BCapline, Math.Sqrt returns NaN, and every point built from it is NaN
            ' too.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The hem lies at Y = 0, the underarm at Y = SleeveLength and the cap top at
            ' SlvLength. For example, SleeveLength 18, Cap 4.9 and ShoulderHeight 1 give SlvLength
            ' = 23.9.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            'Cap1
            ' First point is on back bicep a third of the way in.
            dpP0.X = -(BBicep - (BBicep / 8))
            ' Cap1 is derived from the back bicep point at 7/8 of BBicep, with a distance of
            ' BBicep / 8. For example, BBicep 10.95 gives X ≈ -9.58 and a distance of ≈ 1.37.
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
            ' The Locate call on the next line takes Cap2 as both its base and its result, so it
            ' must run after FindInt. Its -0.25 shifts the intersection along the line to PtA.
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

            ' Each wrist point flares 0.5 beyond its elbow point. Its Y is SleeveLength −
            ' SleeveLength = 0. For example, SleeveElbowCir 12 gives wrist X values of -6.5 and
            ' 6.5.
            BWristPt.X = BElbowPt.X - 0.5
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = FElbowPt.X + 0.5
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            Dim ptTemp1 As New Point2d
            Dim ptTemp2 As New Point2d
            Dim ptTemp3 As New Point2d
            ' ptTemp1 sits a third of the wrist width in from the back wrist, and ptTemp2 is set
            ' back from the front wrist by SleeveHemCir less that third. For example, a width of
            ' 13 with SleeveHemCir 9 gives X ≈ -2.17 and X ≈ 1.83, so their midpoint is X ≈ -0.17,
            ' lifted to elbow level.
            LegLength = LINELENGTH(BWristPt, FWristPt)
            ptTemp1.X = BWristPt.X + LegLength / 3
            ptTemp1.Y = BWristPt.Y
            ptTemp2.X = FWristPt.X - (udtSetting.SleeveHemCir - LegLength / 3)
            ptTemp2.Y = FWristPt.Y
            LocateMid(ptTemp1, ptTemp2, ptTemp3)
            ptTemp3.Y = BElbowPt.Y
            ' dAngle is derived from these three points, and every LinePt call below uses it with
            ' ptTemp3 as the reference point.
            dAngle = CalcAngle(ptTemp3, ptTemp1, ptTemp2)

            ' Entities go to the active layer, so the layer must be set before drawing. The number
            ' 119 is also passed to DrawText, AddSeams and SeparatePieces, and all of them must
            ' agree.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            LegLength = LINELENGTH(ptTemp3, BUArmPt)
            ' LegLength is recomputed before each LinePt because it must be that point's own
            ' distance from ptTemp3. Each result is written back into the same point, so every
            ' later use of BUArmPt, dpP1 and Cap1 sees the moved position.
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
            ' LegLength is taken here, before dpP0 is reset to the cap top. BCap3 then adds it to
            ' the top arc length.
            LegLength = LINELENGTH(dpP0, Cap3)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength

            ' The stored back cap length is the sum of the lower arc, the centre line, and the top
            ' arc plus its line.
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

            ' The stored front cap length is the sum of the top arc, the Cap4–Cap5 line and the
            ' underarm arc.
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)
            ' The notch distance gdFArmBot − FCap3 is measured from Cap4 along Cap4–Cap5. It goes
            ' negative when FCap3 exceeds gdFArmBot.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' Draw the center line marking.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            ' CapDiff is derived from the moved BUArmPt and the unmoved FUarmPt. The centre
            ' grainline and the top notch both sit at X = -CapDiff.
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
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = Cap1.X + 0.5
            dpP0.Y = Cap2.Y - 6
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            ' Check for seams
            If udtSetting.SeamAll > 0 Then
                ' A SeamAll value of zero or less adds no seam allowances.
                AddSeams(119, colSleeve, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If

            ' Separate the pieces.
            dpP0.X = -3
            ' Only layer 119 is moved, 3 to the left, while layer 120 stays in place.
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

#End Region

        Catch ex As Exception
            ' Any failure stops the drawing at that step and is reported under this method's name.
            Dim strHandler As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strHandler, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a three-piece sleeve, with the back on layer 119, the mid piece on layer 120 and the
    ''' front on layer 101.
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
            ' pE lies a third of the back lower arc's length from the wrist, so the drawn arc ends
            ' there instead of at the wrist.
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
            ' P0 is reused for the elbow rectangle marking, placed at 3 along the arc.
            LocatePtArc(dpP0, dpP1, ptTemp3, 3, P0)
            RectangleMarking(P0)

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

            ' The layer switches to the front piece only after the mid-piece grainline and notch,
            ' so those marks stay on layer 120.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            AddLineBP(pE, BWristPt)
            AddArcBP(Cap5, ptTemp3, pE)
            AddLineBP(BWristPt, FWristPt)
            AddArcBP(FUarmPt, FElbowPt, FWristPt)

            ' FCap2 and FCap3 are drawn after the layer switch, but they still combine with FCap1
            ' from the top arc. That arc must therefore be measured before gdFCapLength is set.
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
            ' The front grainline runs from 3 right of pE down to the hem at Y = 0.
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
            ' The back moves 6 left and the front 6 right, while the mid piece stays in place.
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

            ' The half-width is half the hem circumference, so the wrist line spans the full hem.
            ' The gores then split it into thirds.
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

            ' FWristPt2 and BWristPt2 sit one third of the hem in from the back and front ends.
            ' Example: a 12 hem puts them 4 from each end, giving three 4-wide gore hems.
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

                    ' The distance UArmLength - SleeveElbowDepth equals ShldElbow. The wrist is at
                    ' Y = 0, so the seam bends at roughly elbow height.
                    Locate(BWristPt, BUArmPt, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(BUArmPt, P0)
                    ' The mid gore at 429 rebuilds this same point from Cap3 toward FWristPt2, so
                    ' the back and mid share this seam. The circle markings at 391 and 431 land on
                    ' the same point.
                    Locate(FWristPt2, Cap3, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap3, P1)
                    ' Each gore hem is widened by a third of the flare at each end.
                    dpP0.X = BWristPt.X - udtSetting.SleeveFlare / 3
                    dpP0.Y = BWristPt.Y
                    dpP1.X = FWristPt2.X + udtSetting.SleeveFlare / 3
                    dpP1.Y = FWristPt2.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    CircleMarking(P1)
                    AddLineBP(dpP0, dpP1)
                    ' dpP0 is reused for the grainline only after the hem lines that need the old
                    ' value are drawn.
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
                    ' The mid and front gores share the Cap5 seam, and the rectangle markings at
                    ' 434 and 474 match.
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

                    ' Layer 101 holds the front gore, so that it can be seamed and moved
                    ' independently of 119 and 120.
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
                    ' With a single cap arc, the markings are placed along the arc at the
                    ' armhole-bottom distances measured from each underarm end.
                    LocatePtArc(BUArmPt, dpP0, FUarmPt, gdBArmBot, dpP1)
                    FilledRectangleMarking(dpP1)
                    LocatePtArc(FUarmPt, dpP0, BUArmPt, gdFArmBot, dpP1)
                    FilledRectangleMarking(dpP1)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
            End Select

            ' Seams are added only after all three gores are drawn, one call per layer.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)

            ' The back gore moves 6 left and the front gore 6 right, while the mid gore stays
            ' centred.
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

    Friend Sub ChemiseSleeve()
        ' Draws one rectangle, bicep × gathers wide and one sleeve length deep. There is no Try
        ' block, so errors reach the caller. Example: a bicep of 12 and gathers of 1.5 give a
        ' width of 18.
        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
        '
        P0.X = 0 : P0.Y = 0
        P1.X = udtMeas.Bicep * udtSetting.SleeveGathers : P1.Y = 0
        P2.X = 0 : P2.Y = udtSetting.SleeveLength
        P3.X = P1.X : P3.Y = P2.Y
        '
        P4.X = P1.X / 2 : P4.Y = -2
        ' The top edge dips to Y = −2 at the centre, on the side away from the hem at Y =
        ' SleeveLength. Each half is two arcs that meet at the midpoint P5 and bend through points
        ' 1/4 in from each end.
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

    Friend Sub CalcSleeveCapDiff(ByVal FUarmPt As Point2d, _
            ByVal BUarmPt As Point2d, ByVal SlvLength As Double, ByRef CapDiff As Double)

        gdFCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
        gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
        gdCapDiff = Round(gdFCapDiff + gdBCapDiff, 2)
        ' This is about half the front difference, since back is added then subtracted. Example:
        ' front 0.5, back 0.7 gives 1.2, then (1.2 - 0.7) / 2 = 0.25.
        CapDiff = Round((gdCapDiff - gdBCapDiff) / 2, 3)
        ' This clears only the global after CapDiff is set, so the ByRef result keeps its value.
        If udtStyle.ArmholeType = 3 Then
            gdCapDiff = 0
        End If
        gdSleeveSloperYOffset = SlvLength
        gdBicepWidth = LINELENGTH(BUarmPt, FUarmPt)

    End Sub

    ''' <summary>
    ''' Sets all three outputs on every path. CapHeight is a fraction, less gdCapIncrement, that
    ''' SetShirtSleeve multiplies by the mean cap line.
    ''' </summary>
    Friend Sub GetSleeveCapline(ByRef FCapline As Double, ByRef BCapline As Double, ByRef CapHeight As Double)
        ' This changes the shared style itself, so later code also sees armhole type 2 once the
        ' shoulder is over 0.375.
        If udtSetting.ShoulderLength > 0.375 And udtStyle.ArmholeType = 1 Then
            udtStyle.ArmholeType = 2
        End If
        ' For the same armhole type, stretch fabrics get a lower cap fraction than the non-stretch
        ' branch, e.g. 1/2 against 7/10 for type 1.
        If udtSetting.StretchType > 0 Then
            Select Case udtStyle.ArmholeType
                Case 1
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 1 / 2 - gdCapIncrement
                Case 2
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 2 / 5 - gdCapIncrement
                    Select Case udtStyleText.UStyle
                        Case "Side Placket"
                            CapHeight = 3 / 10 - gdCapIncrement
                    End Select
                Case 3
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 3 / 10 - gdCapIncrement
                Case Else
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 1 / 2 - gdCapIncrement
            End Select
        Else
            Select Case giGarmentType
                Case Is = 14 ' Halter
                    Select Case udtStyle.ArmholeType
                        Case Is = 2
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 3 / 10 - gdCapIncrement
                        Case Is = 3
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 1 / 10 - gdCapIncrement
                        Case Else
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 1 / 2 - gdCapIncrement
                    End Select
                    ' The 8 and 9 fallbacks apply only to halters, and only when the sum is
                    ' exactly zero.
                    If FCapline = 0 Then FCapline = 8
                    If BCapline = 0 Then BCapline = 9
                Case Else
                    Select Case udtStyle.ArmholeType
                        Case Is = 1
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 7 / 10 - gdCapIncrement
                        Case Is = 2
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 1 / 2 - gdCapIncrement
                            Select Case udtStyleText.UStyle
                                Case Is = "Side Placket"
                                    CapHeight = 2 / 5 - gdCapIncrement
                            End Select
                        Case Is = 3
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 3 / 10 - gdCapIncrement
                        Case Else
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 7 / 10 - gdCapIncrement
                    End Select
            End Select
        End If
    End Sub

    Friend Sub JacketUnderSleeve(Cap1 As Point2d, FUArmPt As Point2d, BUArmPt As Point2d, FCapUnderInt As Point2d, BCapUnderInt As Point2d, FElbowUnderInt As Point2d, BElbowUnderInt As Point2d, FWristUnderInt As Point2d, BWristUnderInt As Point2d, MidBWrist As Point2d)
        'draw Japan underarm sleeve
        Dim FCapShift As Double '  distance to shift pt
        Dim BCapShift As Double '  distance to shift pt
        Dim CapX As Double
        Dim FCapArcUnder As Double
        ' Measured before any point is moved, so the under sleeve's front seam can be cut to the
        ' same length.
        FCapArcUnder = LENGTHOFARC(FCapUnderInt, FElbowUnderInt, FWristUnderInt)  'arc length of curve between the underint pts

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
        FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
        BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
        CapHeight = 0.5
        Cap = CapHeight * ((BCapline + FCapline) / 2) + udtSetting.SleeveCapHeight
        UArmLength = udtSetting.SleeveLength
        '   _______move x control pts closer together________
        FElbowUnderInt.X = FElbowUnderInt.X - 1.5
        BElbowUnderInt.X = BElbowUnderInt.X + 0.5
        '_____________________ Wrist___________________________
        BWristUnderInt.X = -1.5
        BWristUnderInt.Y = -0.375
        FWristUnderInt.X = udtSetting.SleeveHemCir * 0.4 - 1.5
        FWristUnderInt.Y = 0
        LegLength = LINELENGTH(BWristUnderInt, FWristUnderInt)
        Locate(BWristUnderInt, BElbowUnderInt, LegLength, FWristUnderInt)
        LinePt(BWristUnderInt, FWristUnderInt, LegLength, -gdRAngle, FWristUnderInt)
        '   ---- Front cap locate
        '- - - - - - gather pts
        dpP0.X = 0
        dpP0.Y = UArmLength
        dpP1.X = 0.25
        dpP1.Y = UArmLength
        ' The net result is that X becomes FUArmPt.X - FCapUnderInt.X. With 8 and 5, the split
        ' moves to X = 3, its distance from the underarm.
        FCapShift = FUArmPt.X - FCapUnderInt.X
        FCapShift = FCapUnderInt.X - FCapShift
        FCapUnderInt.X = FCapUnderInt.X - FCapShift
        ' The split is then slid along the new curve until the seam from the wrist is FCapArcUnder
        ' long.
        LocatePtArc(FWristUnderInt, FElbowUnderInt, FCapUnderInt, FCapArcUnder, FCapUnderInt)
        AddArcBP(dpP0, dpP1, FCapUnderInt)  'draw 1/2 pleat
        FCap3 = LENGTHOFARC(dpP0, dpP1, FCapUnderInt)  'arc length of 1/2 pleat
        AddArcBP(FCapUnderInt, FElbowUnderInt, FWristUnderInt)  'draw underarm curve
        LocateMidArc(FCapUnderInt, FElbowUnderInt, FWristUnderInt, dpP2) 'locate midway for marking
        RectangleMarking(dpP2)    ' mark midway point of curve
        'backCap locate
        dpP0.X = 0
        dpP0.Y = UArmLength
        dpP1.X = -0.25
        dpP1.Y = UArmLength
        ' This mirrors the back from its underarm: X becomes |BCapUnderInt.X| - |BUArmPt.X|. With
        ' -6 and -8, it becomes -2. Cap1 gets the same treatment.
        BCapShift = Math.Abs(BCapUnderInt.X) - Math.Abs(BUArmPt.X)
        BCapShift = BCapUnderInt.X - BCapShift
        BCapUnderInt.X = BCapUnderInt.X - BCapShift
        CapX = Math.Abs(Cap1.X) - Math.Abs(BUArmPt.X)
        CapX = Cap1.X - CapX
        Cap1.X = Cap1.X - CapX
        AddArcBP(dpP0, dpP1, Cap1)  '  draw 1/2 pleat
        AddLineBP(Cap1, BCapUnderInt) '  draw line between pts
        LegLength = LINELENGTH(Cap1, BCapUnderInt)
        ' The back cap is the half-pleat arc plus the straight run to the split.
        BCap3 = LENGTHOFARC(dpP0, dpP1, Cap1) + LegLength  '  record sleeve cap length
        '   -------------draw wrist--------------
        MidWrist.X = FWristUnderInt.X - 0.25
        MidWrist.Y = FWristUnderInt.Y
        DrawHemlineCurve(BWristUnderInt, MidWrist, FWristUnderInt)
        LegLength = LENGTHOFARC(BCapUnderInt, BElbowUnderInt, BWristUnderInt)
        '--------------- mark length of back under arm for easing pattys
        LocatePtArc(BCapUnderInt, BElbowUnderInt, BWristUnderInt, BUarmLength1, P0)
        CircleMarking(P0)
        LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, BUarmLength2, P0)
        CircleMarking(P0)
        LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, 4, P0)
        Locate(P0, BWristUnderInt, 2, P1)
        LinePt(P0, P1, 2, -gdRAngle, P1)
        Locate(BWristUnderInt, P0, 2, P2)
        LinePt(BWristUnderInt, P2, 2, gdRAngle, P2)
        DrawHemlineSeam(P0, P1)
        DrawHemlineSeam(P1, P2)
        DrawMarkings(P0, BWristUnderInt)
        If udtSetting.SeamAll = 0 Then
            DrawHemlineSeam(P2, BWristUnderInt)
        End If
        If udtSetting.SeamAll > 0 Then
            Locate(P2, P1, -udtSetting.SleeveHemWidth, Ph3)
            Locate(FWristUnderInt, FElbowUnderInt, udtSetting.SeamAll, Ph4) '  outside front wrist seam
            Locate(FElbowUnderInt, FWristUnderInt, udtSetting.SeamAll, Ph1) '  outside front elbow seam
            LinePt(FWristUnderInt, Ph4, udtSetting.SeamAll, -gdRAngle, Ph4)
            LinePt(FElbowUnderInt, Ph1, udtSetting.SeamAll, gdRAngle, Ph1)
            Locate(Ph4, Ph1, -udtSetting.SleeveHemWidth, Ph0)
            Locate(FWristUnderInt, FElbowUnderInt, -udtSetting.SleeveHemWidth, Ph1)   '  out turn
            Locate(BWristUnderInt, BElbowUnderInt, -udtSetting.SleeveHemWidth, Ph2)
            DrawHemlineSeam(P2, Ph3)
            DrawHemlineSeam(Ph3, Ph2)
            DrawHemlineSeam(Ph1, Ph0)
            DrawHemlineSeam(Ph0, Ph4)
            dpP0.X = Ph1.X - 0.25
            dpP0.Y = Ph1.Y
            DrawHemlineSeamCurve(Ph2, dpP0, Ph1)
        End If
        AddArcBP(BCapUnderInt, BElbowUnderInt, P0)
        dpP0.X = 0
        dpP0.Y = UArmLength
        CircleMarking(dpP0)

        '_______Center Line
        dpP0.X = 0
        dpP0.Y = UArmLength - 2
        dpP1.X = 0
        dpP1.Y = MidBWrist.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' FCap1, FCap2, BCap1 and BCap2 still hold the upper sleeve values. Only the FCap3 and
        ' BCap3 parts come from this piece.
        gdFCapLength = FCap1 + FCap2 + FCap3
        gdBCapLength = BCap1 + BCap2 + BCap3
        CapLength = gdBCapLength + gdFCapLength
        ArmLength = gdBArmLength + gdFArmLength

        ' SlvLength is the value left by JacketUpperSleeve.
        CalcSleeveCapDiff(FUArmPt, BUArmPt, SlvLength, CapDiff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(119, colSleeve, True)
        End If
        ' The flip runs after AddSeams, so the seam allowance is mirrored with the piece.
        FlipSelectedVertical(119)
        dpP0.X = -1
        dpP0.Y = gdShWrist - 8
        gsPieceName = "Under Sleeve"
        DrawText(dpP0, 119)

        ' Layer 119 is moved 15 right so it does not overlap the upper sleeve.
        dpP0.X = 15
        dpP0.Y = 0
        SeparatePieces(119, dpP0)
    End Sub

    ''' <summary>
    ''' Reads module-level BBicep, Bicep, BUArmPt, FUarmPt and CenterBicep, which must be set before
    ''' the call. XOffset shifts only the front wrist. Wrist points and dHalfWrist are ByRef and
    ''' keep their incoming values wherever no case assigns them.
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
                CenterBicep = (BBicep - (Bicep / 2)) * -1

                ' Cuff widths apply only when the bicep is wider than the hem; otherwise half the
                ' bicep is used whatever the cuff.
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

            ' Wrist points go straight below the underarm points; no hem shape adjustment follows
            ' for this seam.
            Case 2
                BWristPt.X = BUArmPt.X
                BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                FWristPt.X = FUarmPt.X
                FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Only dHalfWrist is set; the wrist points come back as passed in.
            Case 4, 5
                dHalfWrist = udtSetting.SleeveHemCir / 4
            Case 6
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

                        ' Rescaling along the underarm-to-wrist line makes each leg exactly
                        ' SleeveLength whatever its slant; front Y is then tied to back Y so the
                        ' hem stays level.
                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y

                    Case 2
                        ' Centred on X 0 rather than CenterBicep, 0.25 wider than the half wrist.
                        BWristPt.X = (dHalfWrist + 0.25) * -1
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (dHalfWrist + 0.25) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        ' The front leg takes the back leg length so the two underarm seams match.
                        LegLength = LINELENGTH(BUArmPt, BWristPt)
                        Locate(FUarmPt, FWristPt, LegLength, FWristPt)

                    Case 3
                        ' Only X is set; the incoming Y is kept and fixes the slant before
                        ' rescaling.
                        BWristPt.X = (BUArmPt.X - 2)
                        FWristPt.X = (FUarmPt.X + 2)
                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                        FWristPt.Y = BWristPt.Y

                        '9-14-2021
                    Case 4
                        BWristPt.X = (dHalfWrist + udtSetting.SleevePleatWidth + 0.25) * -1
                        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                        FWristPt.X = (dHalfWrist + udtSetting.SleevePleatWidth + 0.25) + XOffset
                        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

                        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                        LegLength = LINELENGTH(BUArmPt, BWristPt)
                        Locate(FUarmPt, FWristPt, LegLength, FWristPt)


                    Case 5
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
                        ' Recomputes the half wrist from hem and bicep, dropping any cuff-based
                        ' value from above, and places the wrist without rescaling the legs.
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
            Case Else

        End Select
    End Sub

	''' <summary>
	''' The hem shape depends on how much the bicep width differs from the wrist width. If they are
	''' equal, the hem is a plain rectangle. If they differ by less than 3, each side flares out by
	''' 0.25. Otherwise the hem is folded back along the tapered seam.
	''' </summary>
	Friend Sub AddSleeveHem(ByVal dpFWristPt As Point2d, ByVal dpBWristPt As Point2d, ByVal dSleeveHemWidth As Double)
		
		Dim dRWristLen As Double
		Dim dArmLength As Double
		
		Try 
			dArmLength = LINELENGTH(BUArmPt, FUArmPt)
			dRWristLen = LINELENGTH(dpBWristPt, dpFWristPt)
			
			If Abs(dArmLength - dRWristLen) = 0 Then
				dpP0.X = dpBWristPt.X - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y
				dpP1.X = dpBWristPt.X - udtSetting.SeamAll
				dpP1.Y = dpBWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpFWristPt.X + udtSetting.SeamAll
				dpP0.Y = dpFWristPt.Y
				dpP1.X = dpFWristPt.X + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpBWristPt.X - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y - dSleeveHemWidth
				dpP1.X = dpFWristPt.X + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				DrawHemlineSeam(dpP0, dpP1)
				
			ElseIf Abs(dArmLength - dRWristLen) > 0 And Abs(dArmLength - dRWristLen) < 3 Then 
				
				dpP0.X = dpBWristPt.X - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y
				dpP1.X = dpBWristPt.X - 0.25 - udtSetting.SeamAll
				dpP1.Y = dpBWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpFWristPt.X + udtSetting.SeamAll
				dpP0.Y = dpFWristPt.Y
				dpP1.X = dpFWristPt.X + 0.25 + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpBWristPt.X - 0.25 - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y - dSleeveHemWidth
				dpP1.X = dpFWristPt.X + 0.25 + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
			Else
				
				Call Locate(BUArmPt, dpBWristPt, udtSetting.SeamAll, P0)
				Call Locate(dpBWristPt, BUArmPt, udtSetting.SeamAll, P1)
				Call LinePt(BUArmPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
				Call LinePt(dpBWristPt, P1, udtSetting.SeamAll, gdRAngle, P1)
				Call Locate(P1, P0, dSleeveHemWidth, P2)
				
				dpP1.X = P1.X - dSleeveHemWidth
				dpP1.Y = P1.Y
				
				' Rotating by twice the angle from the horizontal mirrors the seam direction. The
				' turned-up hem allowance therefore follows the seam's slope reflected about the
				' wrist line. DartAngle is a module field and is overwritten again below.
				DartAngle = CalcAngle(P1, dpP1, P2)
				Call LinePt(P1, P2, dSleeveHemWidth, -(DartAngle * 2), P2)
				
				Call Locate(FUArmPt, dpFWristPt, udtSetting.SeamAll, P3)
				Call Locate(dpFWristPt, FUArmPt, udtSetting.SeamAll, P4)
				Call LinePt(FUArmPt, P3, udtSetting.SeamAll, gdRAngle, P3)
				Call LinePt(dpFWristPt, P4, udtSetting.SeamAll, -gdRAngle, P4)
				Call Locate(P4, P3, dSleeveHemWidth, P5)
				
				dpP1.X = P4.X + dSleeveHemWidth
				dpP1.Y = P4.Y
				
				DartAngle = CalcAngle(P4, dpP1, P5)
				Call LinePt(P4, P5, dSleeveHemWidth, -(DartAngle * 2), P5)
				
				' Brings P5 back to exactly the hem width from P4 along the rotated direction.
				Call Locate(P4, P5, dSleeveHemWidth, P5)
				Call DrawHemlineSeam(P4, P5)
				
				Call Locate(P1, P2, dSleeveHemWidth, P2)
				Call DrawHemlineSeam(P1, P2)
				Call DrawHemlineSeam(P2, P5)
				
			End If
		Catch ex As System.Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(sProcName, ex)
		End Try
	End Sub

    '***************************************************************************
    'Name:          DrawSleeveUnderarmSeam
    'Description:   Draws the underarm seam and creates the wristline dimension
    '               for all shirt sleeves.
    'Called by:     DrawSleevePatternPieces
    'Parameters:    SlvLength(Double) - Length of the sleeve
    '               XOffset(Double)   - 
    'History:       Created 04MAY1988
    '               Revised 16FEB1989
    '***************************************************************************
    Friend Sub DrawSleeveUnderarmSeam(ByVal SlvLength As Double, ByVal XOffset As Double)
        Dim Ang As Double = 0
        Dim bPt As New Point2d
        Dim cPt As New Point2d
        Dim iPt As New Point2d

        ' These styles take their whole seam from DrawSleeveUnderarmPlacket. Wrist points,
        ' gdBicepWidth and gdSleeveOverarmLength are not updated here for them.
        If udtStyle.SleeveDetachable Or udtStyleText.UStyle = "Side Placket" Then
            DrawSleeveUnderarmPlacket(SlvLength, XOffset)
            Exit Sub
        End If
        Try
            ' This writes into the shared settings, so a zero pleat width stays 1 for every later
            ' reader.
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1
            ''*************************** GET WRIST POINTS ***************************
            GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)

            '*************************** DRAWS THE UNDERARM SEAM AND HEM ***************************
            Select Case udtStyle.SleeveSeam
                Case 1, 2 'Cylinderical Armhole/Half-Fitted Armhole
                    ' In this branch only hem shapes 1, 3 and 7 set gdFinWrist. The others leave
                    ' its earlier value.
                    Select Case udtStyle.SleeveHemShape
                        Case 1 'Hemline
                            AddLineBP(BUArmPt, BWristPt)
                            Select Case udtStyle.SleeveStyle
                                Case 24 '(Bell Of Free)
                                    LegLength = LINELENGTH(BUArmPt, BWristPt)
                                    Dim FLength As Double = 0
                                    FLength = LINELENGTH(FUarmPt, FWristPt)
                                    FVOffset = LegLength - FLength

                                    ' FUarmPt is overwritten so the front leg takes the back leg's
                                    ' length. For example, a back leg of 20 and a front leg of
                                    ' 19.5 give FVOffset 0.5. The moved point also feeds
                                    ' gdBicepWidth at the end.
                                    Locate(FWristPt, FUarmPt, LegLength, FUarmPt)

                            End Select
                            AddLineBP(FUarmPt, FWristPt)

                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            ''''HEM
                            If udtStyle.SleeveCuff = 0 Then 'No Cuff applied (Hemline)

                                DrawHemline(BWristPt, FWristPt)

                                '''REDRAW HEMLINE IF ROUNDED SLEEVE BOTTOM
                                DrawShirtSleeveHem()
                                ' Garment type 1 never gets the sleeve hem allowance. Other types
                                ' get it only when SeamAll is above zero.
                                If giGarmentType <> 1 Then
                                    If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                End If
                                '****************************** SLEEVE CUFFS *******************************************************
                            ElseIf udtStyle.SleeveCuff = 7 Then 'Rolled Heminng

                                DrawHemline(BWristPt, FWristPt)
                                StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
                                '****************************** SLEEVE CUFFS *******************************************************
                            ElseIf udtStyle.SleeveCuff = 24 Then 'Wide Single Extention (WSE - Only Cuff Currently)
                                DrawMarkings(BWristPt, FWristPt)
                                'Back cuff piece
                                dpP0.X = BWristPt.X : dpP0.Y = BWristPt.Y
                                ' The cuff drops 2 × SleeveCuffWidth below the wrist, with the
                                ' fold at one width. For example, a width of 1.5 puts the cuff
                                ' bottom 3 below and the fold 1.5 below. Y falls toward the wrist.
                                dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y - udtSetting.SleeveCuffWidth * 2
                                AddLineBP(dpP0, dpP1)
                                'Front cuff piece
                                dpP0.X = FWristPt.X : dpP0.Y = FWristPt.Y
                                dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y - udtSetting.SleeveCuffWidth * 2
                                AddLineBP(dpP0, dpP1)
                                'Cuff bottom
                                dpP0.X = BWristPt.X : dpP0.Y = BWristPt.Y - udtSetting.SleeveCuffWidth * 2
                                dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y - udtSetting.SleeveCuffWidth * 2
                                AddLineBP(dpP0, dpP1)
                                dpP0.X = BWristPt.X : dpP0.Y = BWristPt.Y - udtSetting.SleeveCuffWidth
                                dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y - udtSetting.SleeveCuffWidth
                                DrawHemlineSeam(dpP0, dpP1)
                            Else
                                AddLineBP(BWristPt, FWristPt)
                                DrawShirtSleeveHem()
                            End If
                        Case 2 'Round Sleeve Hem (UP)

                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            DrawShirtSleeveHem()
                        Case 3 'Round Sleeve Hem (Down)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            ' The curve dips 0.5 below the wrist midpoint. The finished wrist is
                            ' the arc length, not the straight width.
                            P0.Y = P0.Y - 0.5
                            AddArcBP(BWristPt, P0, FWristPt)

                            gdFinWrist = LENGTHOFARC(BWristPt, P0, FWristPt)
                            ''''HEM
                            DrawShirtSleeveHem()

                        Case 4 'Decorative line fishtail
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            DrawShirtSleeveHem()
                        Case 5 'Round Sleeve Hem (Angle-U)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)

                            ' P1 and P2 are placed 1 either side of the unraised midpoint, so P0
                            ' must be raised only after them. The hem then rises in a V to 2 above
                            ' the wrist line.
                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)
                        Case 6 'Round Sleeve Hem (Angle-D)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            ' dpP0 only gives a downward direction. P1 ends 2 below the midpoint,
                            ' and both wrists run to it.
                            dpP0.X = P0.X : dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)
                        Case 8
                            AddLineBP(FUarmPt, FElbowPt)
                            AddLineBP(BUArmPt, BElbowPt)
                            Locate(BWristPt, FWristPt, 2, cPt)
                            Locate(BWristPt, FWristPt, 2, iPt)

                            bPt.X = BElbowPt.X + 2
                            bPt.Y = BElbowPt.Y
                            dpP1.X = bPt.X
                            dpP1.Y = SlvLength
                            Ang = INCHtoRAD(bPt, dpP1, 3)
                            LegLength = LINELENGTH(bPt, BWristPt)
                            ' LinePt places each wrist again from bPt, 2 right of the back elbow,
                            ' at its own distance, with opposite angles for back and front. Both
                            ' wrist points are overwritten.
                            LinePt(bPt, BWristPt, LegLength, -Ang, BWristPt)
                            AddLineBP(BElbowPt, BWristPt)
                            LegLength = LINELENGTH(bPt, FWristPt)
                            LinePt(bPt, FWristPt, LegLength, Ang, FWristPt)
                            AddLineBP(FElbowPt, FWristPt)
                            LegLength = LINELENGTH(bPt, cPt)
                            LinePt(bPt, cPt, LegLength, -Ang, cPt)
                            LegLength = LINELENGTH(bPt, iPt)
                            LinePt(bPt, iPt, LegLength, Ang, iPt)

                            Locate(iPt, bPt, 2, P1)
                            Locate(cPt, bPt, 2, P2)
                            AddLineBP(P1, P2)
                            CircleMarking(P1)
                            CircleMarking(P2)

                            Locate(iPt, FWristPt, -1, P3)
                            Locate(P3, P1, -0.5, P3)
                            Locate(cPt, BWristPt, -1, P4)
                            Locate(P4, P2, -0.5, P4)
                            LegLength = LINELENGTH(P2, P4)
                            Locate(P1, P3, LegLength, P3)
                            AddLineBP(P1, P3)
                            AddLineBP(P2, P4)
                            Locate(BWristPt, cPt, 0.5, P5)
                            AddLineBP(BWristPt, P5)
                            AddLineBP(P5, P4)
                            LegLength = LINELENGTH(P4, P5)
                            LocateMid(FWristPt, iPt, P5)
                            AddLineBP(FWristPt, P5)
                            AddLineBP(P5, P3)

                        Case 7 'Round Sleeve Hem (Godet)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            ' The godet marking runs from the hem midpoint up GodetHeight, with
                            ' the filled circle at its top.
                            dpP0.X = P0.X : dpP0.Y = P0.Y + udtSetting.GodetHeight
                            DrawMarkings(dpP0, P0)
                            FilledCircleMarking(dpP0)
                            DrawHemline(BWristPt, FWristPt)
                            '''REDRAW HEMLINE IF ROUNDED SLEEVE BOTTOM
                            If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            Select Case udtStyle.SleeveGodetStyle  'Sleeve GodetStyle List Box
                                Case 1 'Triangle
                                    TriangleGodet()
                                Case 2 '1/2 Circle
                                    SemiCircleGodet()
                                Case 3 'Circle
                                    CircularGodet()
                            End Select

                    End Select
                Case 3 'Wide Armhole
                    Select Case udtStyle.SleeveHemShape
                        Case 1 'Hemline
                            ' If a wrist point shares its underarm X, the arc's three points
                            ' (underarm, the point 0.25 above the wrist, and the wrist) lie on one
                            ' vertical line, and no arc passes through them. The 0.25 shift keeps
                            ' them off a line.
                            If BWristPt.X = BUArmPt.X Then BWristPt.X = BUArmPt.X + 0.25
                            If FWristPt.X = FUarmPt.X Then FWristPt.X = FUarmPt.X - 0.25

                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)


                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            If udtStyle.SleeveCuff = 0 Then 'No Cuff applied
                                DrawHemline(BWristPt, FWristPt)
                                If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)  'sets up the walk plt and facing points
                                DrawShirtSleeveHem()
                            ElseIf udtStyle.SleeveCuff = 7 Then 'Rolled Heminng

                                DrawHemline(BWristPt, FWristPt)
                                StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
                            Else
                                AddLineBP(BWristPt, FWristPt)
                                gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                                DrawShirtSleeveHem()
                            End If
                        Case 2 'Round Sleeve Hem (Up)
                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            DrawShirtSleeveHem()
                        Case 3 'Round Sleeve Hem (Down)
                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            P0.Y = P0.Y - 0.5
                            AddArcBP(BWristPt, P0, FWristPt)
                        Case 4 'Decorative line fishtail
                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            DrawShirtSleeveHem()
                        Case 5 'Round Sleeve Hem (Angle-U)
                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            Locate(P0, BWristPt, 1, P1)
                            Locate(P0, FWristPt, 1, P2)
                            P0.Y = P0.Y + 2

                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P2)
                            AddLineBP(P1, P0)
                            AddLineBP(P2, P0)
                        Case 6 'Round Sleeve Hem (Angle-D)
                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X : dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)
                        Case 7 'Round Sleeve Hem (Godet)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            ' Only godet styles 1 to 3 draw the marking and set gdFinWrist. Any
                            ' other style leaves gdFinWrist as it was.
                            Select Case udtStyle.SleeveGodetStyle
                                Case 1, 2, 3

                                    LocateMid(BWristPt, FWristPt, P0)
                                    dpP0.X = P0.X : dpP0.Y = P0.Y + udtSetting.GodetHeight
                                    DrawMarkings(dpP0, P0)
                                    FilledCircleMarking(dpP0)
                                    DrawHemline(BWristPt, FWristPt)
                                    '''REDRAW HEMLINE IF ROUNDED SLEEVE BOTTOM

                                    If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                    gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            End Select

                            Select Case udtStyle.SleeveGodetStyle 'Sleeve GodetStyle List Box
                                Case 1 'Triangle
                                    TriangleGodet()
                                Case 2 '1/2 Circle
                                    SemiCircleGodet()
                                Case 3 'Circle
                                    CircularGodet()
                            End Select

                    End Select
                Case 4 'Wrist Dart
                    Dim dDartLength As Double = 0
                    DrawWristDartSleeveSeam(dDartLength)
                Case 5 'Elbow Dart
                    DrawElbowDartSleeveSeam()
                Case 6 'Flared
                    DrawFlaredSleeveSeam()
            End Select
            ' This is measured after the seam routines, so it uses the underarm points as they may
            ' have been moved above.
            gdBicepWidth = LINELENGTH(BUArmPt, FUArmPt)


            ' Overarm length is the drop from SlvLength to the back wrist as finally placed. For
            ' example, SlvLength 24 and BWristPt.Y 1.5 give 22.5. Case 8 and the dart and flare
            ' routines move BWristPt, so this must stay after the Select.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y
            Select Case udtStyle.SleeveHemShape
                ' Angled hems and case 8 also get a hem facing, drawn after the seam and
                ' measurements are in place.
                Case 5, 6, 8
                    DrawSleeveHemFacing(SlvLength, XOffset)
            End Select

        Catch ex As Exception
            ' Errors are reported and not rethrown, and the caller goes on. If the failure came
            ' before them, gdBicepWidth and gdSleeveOverarmLength keep their earlier values.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    '****************************************************************************
    ' Name:         DrawFlaredSleeveSeam
    ' Description:  Adds draw lines for flared shirt sleeve
    ' Calledby:     DrawSleeveUnderarmSeam
    '****************************************************************************
    Friend Sub DrawFlaredSleeveSeam()
        Dim dWidth As Double = 10
        ' Elbow heights are reset from the underarm each time; elbow X values are kept.
        BElbowPt.Y = BUArmPt.Y - udtSetting.SleeveElbowDepth
        FElbowPt.Y = FUarmPt.Y - udtSetting.SleeveElbowDepth
        ' The straight seam stops 4 above the elbow. The arc through the point at 3.75 and the
        ' point 4 below blends it into the flared leg.
        Locate(FElbowPt, FUarmPt, 4, P0)
        Locate(FElbowPt, FUarmPt, 3.75, P1)
        AddLineBP(FUarmPt, P0)
        Locate(BElbowPt, BUArmPt, 4, P4)
        Locate(BElbowPt, BUArmPt, 3.75, P5)
        AddLineBP(BUArmPt, P4)
        dpP0.X = 0
        dpP0.Y = 2
        dpP1.X = 0

        dpP1.Y = SlvLength

        ' This reads the module SlvLength field. The front wrist gets +dAngle and the back
        ' -dAngle, so the legs flare equally.
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)
        dpP1.X = FElbowPt.X
        dpP1.Y = 0

        ' dpP1 lies at y = 0 under the elbow, so the leg is as long as the elbow height. For
        ' example, elbow Y 10 gives a leg of 10.
        LegLength = LINELENGTH(FElbowPt, dpP1)
        LinePt(FElbowPt, dpP1, LegLength, dAngle, FWristPt)
        Locate(FElbowPt, FWristPt, 4, P2)
        AddArcBP(P0, P1, P2)
        AddLineBP(P2, FWristPt)

        dpP1.X = BElbowPt.X
        dpP1.Y = 0
        LegLength = LINELENGTH(BElbowPt, dpP1)
        LinePt(BElbowPt, dpP1, LegLength, -dAngle, BWristPt)
        Locate(BElbowPt, BWristPt, 4, P6)
        AddArcBP(P4, P5, P6)
        AddLineBP(P6, BWristPt)
        Select Case udtStyleText.SleeveTreatment 'combo box
            Case Is = "Angel"
                ' Negative distances carry P0 and P1 dWidth (10) beyond the wrist, away from the
                ' elbow. P2 and P3 mark the wrist thirds, joined by an arc 1 above the midpoint.
                Locate(BWristPt, P6, -dWidth, P0)
                Locate(FWristPt, P2, -dWidth, P1)
                LegLength = LINELENGTH(BWristPt, FWristPt)
                Locate(BWristPt, FWristPt, LegLength / 3, P2)
                Locate(FWristPt, BWristPt, LegLength / 3, P3)
                AddLineBP(BWristPt, P0)
                AddLineBP(P0, P2)
                AddLineBP(FWristPt, P1)
                AddLineBP(P3, P1)
                LocateMid(BWristPt, FWristPt, dpP0)
                dpP0.Y = dpP0.Y + 1
                AddArcBP(P2, dpP0, P3)

            Case Else
                dpP1.X = 0
                dpP1.Y = -0.25
                ' The hem dips through (0, -0.25). Only this path sets gdFinWrist; the Angel path
                ' leaves it as it was.
                AddArcBP(FWristPt, dpP1, BWristPt)
                gdFinWrist = LENGTHOFARC(FWristPt, dpP1, BWristPt)

        End Select
    End Sub

	''' <summary>
	''' The parameters SlvLength and XOffset shadow the module fields of the same name, so those
	''' fields are neither read nor set here. BUArmPt and FUarmPt must already be set before this
	''' runs.
	''' </summary>
	Friend Sub DrawSleeveUnderarmPlacket(ByVal SlvLength As Double, ByVal XOffset As Double)
		Dim EndPt As Point2d = New Point2d, TopPt As Point2d = New Point2d
		Dim dCuffWidth As Double
		Dim dOverlap As Double
		Dim dSide1 As Double
		
		dOverlap = 1.5
		' The front strip is one ButtonWidth wider than the back. For example, ButtonWidth 0.5 and
		' SeamAll 0.625 give 0.5*2 + 0.375 + 0.625 = 2.0 for the front and 1.5 for dSide1.
		dCuffWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
		dSide1 = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
		
		Try 
			' A zero pleat width is written back into the settings as 1 so the two pleat marks in
			' DrawShirtSleeveHem (at 1 and width + 1) never fall on the same spot. The change
			' persists for later calls.
			If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1
			
			Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
			
			Call Locate(BUArmPt, BWristPt, udtDefault.SleeveShortLen, TopPt)
			Call Locate(FUarmPt, FWristPt, udtDefault.SleeveShortLen, EndPt)
			' Forces the back and front short-sleeve points to the same height so the line between
			' them is level.
			EndPt.Y = TopPt.Y
			
			Select Case udtStyleText.SleeveHemShape
				Case "Straight", "Curved", "Pleated"
					If udtStyle.SleeveDetachable Then
						If udtStyleText.UStyle = "Side Placket" Then
							Call DrawMarkings(BUArmPt, TopPt)
							Call DrawMarkings(FUArmPt, EndPt)
							Call AddLineBP(EndPt, TopPt)
						Else
							Call AddLineBP(BUArmPt, TopPt)
							Call AddLineBP(FUarmPt, EndPt)
							Call DrawHemline(EndPt, TopPt)
						End If
						
						If udtStyleText.UStyle <> "Side Placket" Then Call AddSleeveHem(EndPt, TopPt, dOverlap)
						If udtStyleText.UStyle = "Side Placket" Then
							' P0 and P1 first become the outer corners of the placket strip. They
							' are then overwritten with the midpoints of its ends for the fold
							' marking.
							Locate(FUArmPt, EndPt, dCuffWidth, P0)
							Locate(EndPt, FUArmPt, dCuffWidth, P1)
							LinePt(FUArmPt, P0, dCuffWidth, gdRAngle, P0)
							LinePt(EndPt, P1, dCuffWidth, -gdRAngle, P1)
							' Parentheses pass copies, so AddLineBP cannot change P0 or P1 through
							' a ByRef parameter.
							AddLineBP((P0), (P1))
							
							AddLineBP(FUArmPt, P0)
							AddLineBP(EndPt, P1)
							
							LocateMid(FUArmPt, P0, P0)
							LocateMid(EndPt, P1, P1)
							DrawMarkings(P0, P1)
							
							
							Locate(BUArmPt, TopPt, dSide1, P0)
							Locate(TopPt, BUArmPt, dSide1, P1)
							LinePt(BUArmPt, P0, dSide1, -gdRAngle, P0)
							LinePt(TopPt, P1, dSide1, gdRAngle, P1)
							AddLineBP((P0), (P1))
							
							AddLineBP(BUArmPt, P0)
							AddLineBP(TopPt, P1)
							
							LocateMid(BUArmPt, P0, P0)
							LocateMid(TopPt, P1, P1)
							DrawMarkings(P0, P1)
						End If
						
						' Everything drawn from here on lands on layer 126 in colSleeveShort,
						' until the switch back to layer 119 and colSleeve at the end of this
						' branch.
						Call gActiveCAD.SetLayer(-1, 126)
						Call gActiveCAD.SetColor(-1, colSleeveShort)
						If udtStyleText.UStyle = "Side Placket" Then
							Call DrawMarkings(BWristPt, TopPt)
							Call DrawMarkings(FWristPt, EndPt)
							Call AddLineBP(EndPt, TopPt)
						Else
							Call AddLineBP(BWristPt, TopPt)
							Call AddLineBP(FWristPt, EndPt)
						End If
						
						AddLineBP((EndPt), (TopPt))
						
						Select Case udtStyleText.SleeveHemShape
							Case "Curved", "Pleated"
								Call DrawShirtSleeveHem()
						End Select
						
						If udtStyle.SleeveCuff = 0 Then
							If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
								Call DrawHemline(BWristPt, FWristPt)
								Call DrawShirtSleeveHem()
							Else
								If udtStyleText.UStyle = "Side Placket" Then
									Call AddLineBP(BWristPt, FWristPt)
								End If
							End If
						Else
							If udtStyleText.SleeveHemShape = "Straight" Or udtStyleText.UStyle = "Side Placket" Then
								Call AddLineBP(BWristPt, FWristPt)
							End If
							If udtStyleText.SleeveHemShape = "Straight" Then Call DrawShirtSleeveHem()
						End If
						
						If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then Call AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
						' The finished wrist is the straight distance between the wrist points.
						' The Gathered case uses the arc length instead.
						gdFinWrist = LINELENGTH(BWristPt, FWristPt)
						
						' The grainline sits on X = 0 and stops 1 unit short of both the
						' short-sleeve line and the wrist.
						dpP0.X = 0
						dpP0.Y = TopPt.Y - 1
						dpP1.X = 0
						dpP1.Y = BWristPt.Y + 1
						DrawGrainline(dpP0, dpP1)
						
						If udtStyleText.UStyle = "Side Placket" Then
							Locate(EndPt, FWristPt, dCuffWidth, P0)
							Locate(FWristPt, EndPt, dCuffWidth, P1)
							LinePt(EndPt, P0, dCuffWidth, gdRAngle, P0)
							LinePt(FWristPt, P1, dCuffWidth, -gdRAngle, P1)
							AddLineBP((P0), (P1))
							AddLineBP(EndPt, P0)
							AddLineBP(FWristPt, P1)
							LocateMid(EndPt, P0, P0)
							LocateMid(FWristPt, P1, P1)
							DrawMarkings(P0, P1)
							
							Locate(TopPt, BWristPt, dSide1, P0)
							Locate(BWristPt, TopPt, dSide1, P1)
							LinePt(TopPt, P0, dSide1, -gdRAngle, P0)
							LinePt(BWristPt, P1, dSide1, gdRAngle, P1)
							AddLineBP((P0), (P1))
							AddLineBP(TopPt, P0)
							AddLineBP(BWristPt, P1)
							LocateMid(TopPt, P0, P0)
							LocateMid(BWristPt, P1, P1)
							DrawMarkings(P0, P1)
						End If
						
						gActiveCAD.SetLayer(-1, 119)
						gActiveCAD.SetColor(-1, colSleeve)
					Else
						If udtStyleText.UStyle = "Side Placket" Then
							Call DrawMarkings(BUArmPt, BWristPt)
							Call DrawMarkings(FUarmPt, FWristPt)
						Else
							Call AddLineBP(BUArmPt, BWristPt)
							Call AddLineBP(FUarmPt, FWristPt)
						End If
						gdFinWrist = LINELENGTH(BWristPt, FWristPt)
						If udtStyle.SleeveCuff = 0 Then
							If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
								Call DrawHemline(BWristPt, FWristPt)
								Call DrawShirtSleeveHem()
							ElseIf udtStyleText.UStyle = "Side Placket" Then 
								Select Case udtStyleText.SleeveHemShape
									Case "Curved", "Pleated"
										Call DrawShirtSleeveHem()
									Case Else
										Call AddLineBP(BWristPt, FWristPt)
								End Select
							End If
							' A hem allowance is added only when SeamAll is above zero and
							' giGarmentType is not 1.
							If giGarmentType <> 1 Then
								If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
									If udtSetting.SeamAll > 0 Then Call AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
								End If
							End If
						Else
							If udtStyleText.SleeveHemShape = "Straight" Or udtStyleText.UStyle = "Side Placket" Then
								Select Case udtStyleText.SleeveHemShape
									Case "Curved", "Pleated"
										Call DrawShirtSleeveHem()
									Case Else
										Call AddLineBP(BWristPt, FWristPt)
								End Select
							End If
						End If
					End If
				Case "Gathered"
					If udtStyleText.UStyle = "Side Placket" Then
						Call DrawMarkings(BUArmPt, BWristPt)
						Call DrawMarkings(FUArmPt, FWristPt)
					Else
						Call AddLineBP(BUArmPt, BWristPt)
						Call AddLineBP(FUArmPt, FWristPt)
					End If
					LocateMid(BWristPt, FWristPt, P0)
					' Dropping the arc midpoint by 0.5 makes the gathered wrist curve longer than
					' its chord, and gdFinWrist records that longer length.
					P0.Y = P0.Y - 0.5
					Call AddArcBP((BWristPt), (P0), (FWristPt))
					gdFinWrist = LENGTHOFARC(BWristPt, P0, FWristPt)
					Call DrawShirtSleeveHem()
			End Select
			
			gdBicepWidth = LINELENGTH(BUArmPt, FUArmPt)
			
			' For example, SlvLength 24 and a back wrist at Y = 1 give an overarm length of 23.
			gdSleeveOverarmLength = SlvLength - BWristPt.Y
			
			' Non-detachable side plackets get their strips along the full underarm seam. This
			' also applies to the Gathered hem shape.
			If udtStyleText.UStyle = "Side Placket" And Not udtStyle.SleeveDetachable Then
				Locate(FUArmPt, FWristPt, dCuffWidth, P0)
				Locate(FWristPt, FUArmPt, dCuffWidth, P1)
				LinePt(FUArmPt, P0, dCuffWidth, gdRAngle, P0)
				LinePt(FWristPt, P1, dCuffWidth, -gdRAngle, P1)
				AddLineBP((P0), (P1))
				AddLineBP(FUArmPt, P0)
				AddLineBP(FWristPt, P1)
				LocateMid(FUArmPt, P0, P0)
				LocateMid(FWristPt, P1, P1)
				DrawMarkings(P0, P1)
				
				Locate(BUArmPt, BWristPt, dSide1, P0)
				Locate(BWristPt, BUArmPt, dSide1, P1)
				LinePt(BUArmPt, P0, dSide1, -gdRAngle, P0)
				LinePt(BWristPt, P1, dSide1, gdRAngle, P1)
				AddLineBP((P0), (P1))
				AddLineBP(BUArmPt, P0)
				AddLineBP(BWristPt, P1)
				LocateMid(BUArmPt, P0, P0)
				LocateMid(BWristPt, P1, P1)
				DrawMarkings(P0, P1)
			End If
			
		Catch ex As System.Exception
			' On any exception the drawing stops partway, and whatever was already added stays in
			' the drawing.
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(sProcName, ex)
		End Try
		
	End Sub

	''' <summary>
	''' Reads the module fields FWristPt, BWristPt and udtSetting, so it must run after GetWristPts
	''' has set the wrist points.
	''' </summary>
	Friend Sub DrawShirtSleeveHem()
		Dim HemPt As Point2d = New Point2d, ReversePt As Point2d = New Point2d
		Dim RectTopLeftPt As Point2d = New Point2d, RectBotRightPt As Point2d = New Point2d
		Dim dSleeveLength As Double, dArcLen As Double
		
		Try 
			Select Case udtStyleText.SleeveHemShape
				Case "Straight"
					dSleeveLength = LINELENGTH(FWristPt, BWristPt)
					
					'distance 1/4 sleeve length
					Locate(BWristPt, FWristPt, dSleeveLength / 4, HemPt)
					
					' For example, with a wrist line of 10, the marks fall at 2.0, 2.5, 3.5 and
					' 4.0 from the back wrist point.
					Locate(BWristPt, FWristPt, dSleeveLength / 4 - 0.5, RectTopLeftPt)
					
					Locate(HemPt, FWristPt, 1, ReversePt)
					
					Locate(HemPt, FWristPt, 1.5, RectBotRightPt)
				Case "Gathered"
					LocateMid(BWristPt, FWristPt, P0)
					P0.Y = P0.Y - 0.5
					
					dSleeveLength = LENGTHOFARC(FWristPt, P0, BWristPt)
					LocatePtArc(BWristPt, P0, FWristPt, dSleeveLength / 4, HemPt)
					
					LocatePtArc(BWristPt, P0, FWristPt, dSleeveLength / 4 - 0.5, RectTopLeftPt)
					
					LocatePtArc(HemPt, P0, FWristPt, 1, ReversePt)
					
					LocatePtArc(HemPt, P0, FWristPt, 1.5, RectBotRightPt)
					
				' Curved and Pleated hems are drawn as two arcs that meet at X = 0, with side
				' points at X = 2 and X = -2 raised or lowered by 0.25.
				Case Else
					dpP1.X = 2
					dpP1.Y = FWristPt.Y + 0.25
					
					dpP2.X = 0
					dpP2.Y = FWristPt.Y
					Call AddArcBP(FWristPt, dpP1, dpP2)
					
					dSleeveLength = LENGTHOFARC((FWristPt), (dpP1), (dpP2))
					
					dpP1.X = -2
					dpP1.Y = FWristPt.Y - 0.25
					
					dpP2.X = 0
					dpP2.Y = FWristPt.Y
					Call AddArcBP(BWristPt, dpP1, dpP2)
					
					dArcLen = LENGTHOFARC((BWristPt), (dpP1), (dpP2))
					
					LocatePtArc(BWristPt, dpP1, dpP2, 2, HemPt)
					
					LocatePtArc(BWristPt, dpP1, dpP2, 3, ReversePt)
					
					LocatePtArc(BWristPt, dpP1, dpP2, 1.5, RectTopLeftPt)
					
					LocatePtArc(BWristPt, dpP1, dpP2, 3.5, RectBotRightPt)
			End Select
			
			Select Case (udtStyleText.SleevePlacket)
				Case "Tailored"
					Dim lOverlapLength As Double
					lOverlapLength = 4.5
					
					dpP0.X = HemPt.X
					' Y values here are absolute rather than relative to HemPt. The line starts at
					' -SeamAll so it runs through the seam allowance.
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = lOverlapLength
					DrawDartLeg(dpP0, dpP1)
					
					dpP0.X = HemPt.X
					dpP0.Y = 2.5
					gsPieceName = "Slash Line"
					DrawTextToAngle(dpP0, gdRAngle)
					
				Case "Bias Bound"
					dpP0.X = HemPt.X + 0.125
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = 3
					DrawDartLeg(dpP0, dpP1)
					
					dpP0.X = HemPt.X - 0.125
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = 3
					DrawDartLeg(dpP0, dpP1)
					
					' dpP0 still holds the start of the left leg, so the filled circle sits at
					' HemPt.X - 0.125.
					FilledEaseCircleMarking(dpP0)
					
					dpP0.X = HemPt.X
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = 3
					DrawDartLeg(dpP0, dpP1)
					
				Case Else
					If udtStyle.SleeveCuff > 0 Then
						Select Case udtStyle.SleeveCuff
							' These cuff styles receive no placket markings.
							Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 18, 20, 21, 22, 23, 24
								
							Case 2
								
								dpP0.X = HemPt.X + 0.125
								dpP0.Y = HemPt.Y
								
								dpP1.X = HemPt.X
								dpP1.Y = HemPt.Y + 3
								
								Call DrawDartLeg(dpP0, dpP1)
								
								dpP0.X = HemPt.X - 0.125
								dpP0.Y = HemPt.Y
								
								dpP1.X = HemPt.X
								dpP1.Y = HemPt.Y + 3
								
								Call DrawDartLeg(dpP0, dpP1)
								
								FilledEaseCircleMarking(dpP0)
								
								dpP1.X = HemPt.X
								dpP1.Y = HemPt.Y + 3
								
								Call DrawDartLeg(HemPt, dpP1)
								
							Case Else
								Call FilledEaseCircleMarking(HemPt)
								Call EaseCircleMarking(ReversePt)
								Call EaseRectangleMarking(RectTopLeftPt)
								Call EaseRectangleMarking(RectBotRightPt)
						End Select
					End If
			End Select
			
			If udtStyleText.SleeveHemShape = "Pleated" Then
				dpP1.X = 2
				dpP1.Y = FWristPt.Y + 0.25
				
				dpP2.X = 0
				dpP2.Y = FWristPt.Y
				LocatePtArc(dpP2, dpP1, FWristPt, 1, P0)
				' With a pleat width of 1, the front pleat marks fall 1 and 2 along the arc. Each
				' mark is a 1-unit tick upward.
				LocatePtArc(dpP2, dpP1, FWristPt, udtSetting.SleevePleatWidth + 1, P1)
				
				dpP0.X = P0.X
				dpP0.Y = P0.Y + 1
				Call DrawMarkings(P0, dpP0)
				
				dpP0.X = P1.X
				dpP0.Y = P1.Y + 1
				Call DrawMarkings(P1, dpP0)
				
				dpP0.X = 0
				dpP0.Y = FWristPt.Y
				
				dpP1.X = -2
				dpP1.Y = FWristPt.Y - 0.25
				
				dpP2.X = BWristPt.X
				dpP2.Y = FWristPt.Y
				
				' The back pleat starts 0.25 along its arc instead of 1.
				LocatePtArc(dpP0, dpP1, dpP2, 0.25, P0)
				LocatePtArc(dpP0, dpP1, dpP2, udtSetting.SleevePleatWidth + 0.25, P1)
				
				dpP0.X = P0.X
				dpP0.Y = P0.Y + 1
				Call DrawMarkings(P0, dpP0)
				
				dpP0.X = P1.X
				dpP0.Y = P1.Y + 1
				Call DrawMarkings(P1, dpP0)
			End If
			
		Catch ex As System.Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(sProcName, ex)
		End Try
	End Sub

    '****************************************************************************
    ' Adds coded lines for shirt sleeve w/wrist dart
    '****************************************************************************
    Friend Sub DrawWristDartSleeveSeam(ByRef dDartLength As Double)
        Dim SPt As New Point2d
        Select Case udtStyleText.SleeveTreatment 'combo box
            Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
                ' Other treatments keep the dHalfWrist left by GetWristPts, so this routine
                ' depends on DrawSleeveUnderarmSeam having run first.
                dHalfWrist = udtSetting.SleeveHemCir / 4
        End Select
        FWristPt.X = dHalfWrist * 2 + 0.5
        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        BWristPt.X = -(dHalfWrist * 2 + 0.5)
        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        'Dart to Backseam Form wrist
        SPt.X = BWristPt.X + (udtSetting.SleeveHemCir / 4)
        ' The dart apex is a quarter of SleeveHemCir in from the back wrist, at elbow height. For
        ' example, a hem of 16 puts it 4 in. Its legs meet the wrist 0.5 either side, taking up 1.
        SPt.Y = BElbowPt.Y

        AddLineBP(FUarmPt, FElbowPt)
        AddLineBP(FElbowPt, FWristPt)
        AddLineBP(BUArmPt, BElbowPt)
        AddLineBP(BWristPt, BElbowPt)
        LegLength = LINELENGTH(BWristPt, FWristPt)
        '''''''''''''''''''''''''''FRNT SHIFT

        P0.X = SPt.X - 0.5
        P0.Y = BWristPt.Y
        AddLineBP(BWristPt, P0)



        P1.X = SPt.X + 0.5
        P1.Y = FWristPt.Y
        AddLineBP(FWristPt, P1)
        AddLineBP(P0, SPt)
        AddLineBP(P1, SPt)
        ' Returned through the ByRef argument, this is the slanted leg from wrist to apex.
        dDartLength = LINELENGTH(P0, SPt)


    End Sub

    '*****************************************************************
    ' Adds draw lines for shirt sleeve w/elbow dart
    '*****************************************************************
    Friend Sub DrawElbowDartSleeveSeam()
        ' Front wrist X is 3 × dHalfWrist, using the value already in the field.
        FWristPt.X = dHalfWrist * 3
        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        AddLineBP(FUarmPt, FElbowPt)
        AddLineBP(FElbowPt, FWristPt)
        ' This front lower-leg length is reused for P3 so the back lower leg matches it. It must
        ' be read before LegLength is reassigned.
        LegLength = LINELENGTH(FElbowPt, FWristPt)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = BElbowPt.X / 2
        dpP1.Y = FElbowPt.Y

        Locate(dpP0, dpP1, dHalfWrist, P0)
        LinePt(dpP0, P0, dHalfWrist, gdRAngle, BWristPt)
        LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)

        AddLineBP(BUArmPt, BElbowPt)
        Locate(BWristPt, BElbowPt, LegLength, P3)
        ' This equals BElbowPt.X / 2, so the dart point is halfway from X = 0 to the back elbow.
        ' For example, an elbow at -8 gives -4.
        DartPoint.X = BElbowPt.X - BElbowPt.X / 2
        DartPoint.Y = BElbowPt.Y
        LegLength = LINELENGTH(DartPoint, BElbowPt)
        ' DartBottom is as far from DartPoint as the back elbow is, so both dart legs have equal
        ' length.
        Locate(DartPoint, P3, LegLength, DartBottom)
        DrawDartLeg(DartPoint, BElbowPt)
        DrawDartLeg(DartPoint, DartBottom)
        AddLineBP(BWristPt, DartBottom)

        dpP1.X = P2.X + dHalfWrist : dpP1.Y = P2.Y
        AddLineBP(FWristPt, dpP1)
        ' Kept for the finished wrist below, before LegLength is reused for the dart.
        LegLength = LINELENGTH(FWristPt, dpP1)
        dpP1.X = P2.X + dHalfWrist : dpP1.Y = P2.Y
        AddArcBP(BWristPt, P2, dpP1)

        ' Finished wrist is the back arc plus the straight front piece.
        gdFinWrist = LENGTHOFARC(BWristPt, P2, dpP1) + LegLength

        '***********************PSEUDO CODE TEST****************
        LocateMid(BElbowPt, P3, P0)
        dAngle = CalcAngle(DartPoint, P3, BWristPt)
        LegLength = LINELENGTH(DartPoint, DartBottom)
        LinePt(DartBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P1)
        ' Int1 is where the line to the midpoint of BElbowPt and P3 meets the leg mirrored at π −
        ' dAngle. Both dart legs close to it.
        FindInt(DartPoint, P0, DartBottom, P1, Int1)

        AddLineBP(DartBottom, Int1)
        AddLineBP(BElbowPt, Int1)

        dpP0.X = BElbowPt.X - BElbowPt.X / 2
        dpP0.Y = BElbowPt.Y
        DrawDartCenter(DartPoint, Int1)
        '*******************************************************
    End Sub

    ''' <summary>
    ''' Draws the sleeve hem facing on layer 124 in colCuff, then leaves layer 119 and colSleeve
    ''' active. Inside this sub, SlvLength and XOffset are the parameters, which hide the
    ''' module-level fields of the same names. BWristPt and FWristPt are module-level fields and are
    ''' overwritten here.
    ''' </summary>
    Friend Sub DrawSleeveHemFacing(ByVal SlvLength As Double, ByVal XOffset As Double)
        Try
            Dim Angle As Double = 0, p2 As New Point2d, p4 As New Point2d, pt5 As New Point2d, p6 As New Point2d, p7 As New Point2d

            'sets layer name and color
            gActiveCAD.SetLayer(-1, 124)
            gActiveCAD.SetColor(-1, colCuff)

            'LEG LENGTH FOR SEPARATION LINES
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1

            ' Example: BBicep 8 and Bicep 12 give CenterBicep = -(8 - 6) = -2.
            CenterBicep = -(BBicep - (Bicep / 2))
            ' The hem is narrowed only when the bicep is wider than the hem circumference.
            ' Otherwise the wrist is as wide as the bicep.
            If Bicep > udtSetting.SleeveHemCir Then
                If udtStyle.SleeveCuff > 0 Then
                    ' For a SleeveCuff value not listed below, dHalfWrist keeps the value it held
                    ' before this call.
                    Select Case udtStyle.SleeveCuff
                        Case 1, 2, 3, 4, 9, 12, 13, 14
                            ' Example: a cuff length of 9 gives a half wrist of 4.5 each side of
                            ' CenterBicep.
                            dHalfWrist = udtSetting.SleeveCuffLength / 2
                        Case 5, 6, 7, 8, 10, 11, 20
                            dHalfWrist = udtSetting.SleeveHemCir / 2
                    End Select
                Else
                    dHalfWrist = udtSetting.SleeveHemCir / 2
                End If
            Else
                dHalfWrist = Bicep / 2
            End If
            Select Case udtStyle.SleeveHemShape
                Case 5
                    'EYELET OPENING
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    ' XOffset is added to the front wrist only, which widens the hem toward the
                    ' front.
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    ' Copies the back wrist height to the front after the Locate calls, so the hem
                    ' edge BWristPt-FWristPt stays level.
                    FWristPt.Y = BWristPt.Y
                Case 6
                    BWristPt.X = CenterBicep - dHalfWrist
                    BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    FWristPt.X = CenterBicep + dHalfWrist + XOffset
                    FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
                    Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
                    Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
                    FWristPt.Y = BWristPt.Y
                ' Dolman ignores SleeveCuff and skips the Locate and levelling step. Both wrist
                ' points stay exactly SleeveLength below BUArmPt.Y.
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

                            ' The hem edge runs BWristPt, P1, P0, P2, FWristPt. P1 and P2 sit 1
                            ' each side of the centre, and P0 is raised 2, which cuts a 2 by 2
                            ' notch for the eyelet.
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
                            'LOOP CLOSURE
                            '==========================================
                            Locate(BWristPt, BUArmPt, udtSetting.FacingWidth, p6)
                            AddLineBP(p6, BWristPt)
                            Locate(FWristPt, FUarmPt, udtSetting.FacingWidth, p7)
                            AddLineBP(p7, FWristPt)
                            AddLineBP(p7, p6)

                            LocateMid(BWristPt, FWristPt, P0)
                            ' dpP0 only sets a straight-down direction, so P1 lands 2 below the
                            ' hem midpoint and the hem comes to a point.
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
                            ' dpP1.Y uses the SlvLength parameter, not the module field.
                            Angle = INCHtoRAD(p4, dpP1, 3)
                            LegLength = LINELENGTH(p4, BWristPt)
                            ' The back wrist uses -Angle and the front uses +Angle, so the two
                            ' sides swing in mirror image about p4.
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
                            Locate(pt5, p4, 2, P1)
                            Locate(p2, p4, 2, P2)
                            AddLineBP(P1, P2)
                            CircleMarking(P1)
                            CircleMarking(P2)

                            Locate(pt5, FWristPt, -1, P3)
                            Locate(P3, P1, -0.5, P3)
                            Locate(p2, BWristPt, -1, P4)
                            Locate(P4, P2, -0.5, P4)
                            LegLength = LINELENGTH(P2, P4)
                            Locate(P1, P3, LegLength, P3)

                            AddLineBP(P1, P3)
                            AddLineBP(P2, P4)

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
                            dpP1.Y = BWristPt.Y + 0.25
                            ' Seam type 3 draws curved sides. Each arc passes through a point 0.25
                            ' above its wrist point.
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

            ' Seam allowance is added only when SeamAll is positive, and only after the whole
            ' outline is drawn.
            If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, True)

            dpP0.X = BWristPt.X + 2
            dpP0.Y = 3
            gsPieceName = "Sleeve Hem Facing"
            DrawText(dpP0, 124)
            ' The next piece is moved twice the hem circumference along X. Example: a hem
            ' circumference of 10 gives an offset of 20.
            dpP0.X = udtSetting.SleeveHemCir * 2
            dpP0.Y = 0
            SeparatePieces(124, dpP0)
            ' Restores the sleeve layer for the caller. If an exception occurs, layer 124 and
            ' colCuff stay active.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
        Catch ex As Exception
            ' The error is reported under this method's name and is not rethrown, so drafting
            ' carries on.
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcedureName, ex)
        End Try
    End Sub

End Module
