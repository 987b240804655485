' Drafts a historic kirtle sleeve and its hem facing into gActiveCAD as arcs and lines, and
' records cap lengths, cap ease differences, bicep width and finished wrist length in the
' program's globals. HistoricKirtleSleeve builds the sleeve on layer 120. The cap top sits on the
' x = 0 axis at height cap plus sleeve length, and the wrist sits near y = 0. It then calls
' HistoricKirtleSleeveFacing, which draws on layer 124 from the wrist and seam points it is
' handed. Both routines work through the module-level fields below, so the facing overwrites
' scratch values such as dpP0 to dpP2, P0 and P1 after the sleeve has finished with them.
Option Strict Off
Option Explicit On


Module modHistoricSleeves
    Dim TopGrainPt As Point2d
    Dim BotGrainPt As Point2d
    Dim T0 As Point2d
    Dim T1 As Point2d
    Dim T2 As Point2d
    Dim T3 As Point2d
    Dim B0 As Point2d
    Dim B1 As Point2d
    Dim B2 As Point2d
    Dim B3 As Point2d
    Dim MidWrist As Point2d
    Dim FMidWrist As Point2d
    Dim MidElbow As Point2d
    Dim BMidWrist As Point2d
    Dim FCapInt As Point2d
    Dim BCapInt As Point2d
    Dim FCapUnderInt As Point2d
    Dim BCapUnderInt As Point2d
    Dim FElbowUnderInt As Point2d
    Dim BElbowUnderInt As Point2d
    Dim FWristUnderInt As Point2d
    Dim BWristUnderInt As Point2d
    Dim MidBBicep As Point2d
    Dim MidFBicep As Point2d
    Dim MidBElbow As Point2d
    Dim MidFElbow As Point2d
    Dim TopCap As Point2d

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim dpEasePt As Point2d
    Dim Pivot1 As Point2d
    Dim Pivot2 As Point2d
    Dim Pivot3 As Point2d

    Dim DartPoint As Point2d
    Dim DartBottom As Point2d
    Dim FUarmPt As Point2d
    Dim BUArmPt As Point2d
    Dim FElbowPt As Point2d
    Dim BElbowPt As Point2d
    Dim FWristPt As Point2d
    Dim BWristPt As Point2d
    Dim MidHem As Point2d
    Dim Cap0 As Point2d
    Dim BCap1 As Double
    Dim BCap2 As Double
    Dim BCap3 As Double
    Dim FCap1 As Double
    Dim FCap2 As Double
    Dim FCap3 As Double
    Dim UArmLength As Double
    Dim CapDiff As Double
    Dim dAngle As Double
    Dim SlvLength As Double
    Dim Distance As Double
    Dim BCapline As Double
    Dim FCapline As Double
    Dim FBicep As Double
    Dim BBicep As Double
    Dim Bicep As Double
    Dim Cap As Double
    Dim BElbow As Double
    Dim FElbow As Double
    Dim Elbow As Double
    Dim Wrist As Double
    Dim ShldElbow As Double
    Dim CenterBicep As Double

    Dim PtA As Point2d
    Dim PtB As Point2d
    Dim PtD As Point2d
    Dim PtC As Point2d
    Dim Cap1 As Point2d
    Dim Cap2 As Point2d
    Dim Cap3 As Point2d
    Dim Cap4 As Point2d
    Dim Cap5 As Point2d
    Dim Cap6 As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim Gathers As Double
    Dim GAmount As Double
    Dim CapHeight As Double

    Dim DartAngle As Double
    Dim LegLength As Double

    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d


    ''' <summary>
    ''' Drafts a kirtle sleeve whose back cap section is repeated past the front underarm. The side
    ''' seams run down from MidCapI and FMidCapI, not from the underarm points.
    ''' </summary>
    Friend Sub HistoricKirtleSleeve()
        Dim MidCapI As Point2d
        Dim FKirtleWristPt As Point2d
        Dim AddtlLength As Double = 0.0
        Dim FMidCapI As Point2d = New Point2d

        Try

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            ' GetSleeveCapline fills FCapline, BCapline and CapHeight. Cap scales their average by
            ' CapHeight and adds the setting's cap height: caplines 7 and 6 with CapHeight 0.6 and
            ' setting 0.25 give 6.5 × 0.6 + 0.25 = 4.15, above 4, so gbShirtSleeve becomes False.
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False
            ' Each capline is the hypotenuse over the cap height, giving the horizontal
            ' half-bicep: BCapline 6 and Cap 4 give √20 ≈ 4.47. Cap must not exceed either
            ' capline, or Math.Sqrt returns NaN and every point built from it carries NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength


            ' X of the bicep midpoint, under which the wrist is centred: BBicep 6 and FBicep 5
            ' give Bicep 11 and CenterBicep −0.5, halfway between −6 and 5.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' The underarm points sit at height UArmLength, so the drop to a wrist at y = 0 equals
            ' the sleeve length, and the cap rises Cap above them to Cap0.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            Wrist = udtSetting.SleeveHemCir / 2
            Cap0.X = 0
            Cap0.Y = SlvLength

            LegLength = LINELENGTH(BUArmPt, Cap0)
            ' MidCapI lies a third of the way from the back underarm to the cap top, and the back
            ' outline starts here rather than at BUArmPt.
            Locate(BUArmPt, Cap0, LegLength / 3, MidCapI)  ' midbcap
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            ' BCap1 is only measured, never drawn, yet it still counts in gdBCapLength together
            ' with the drawn arc from Cap0 to MidCapI.
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, MidCapI)

            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(Cap0, dpP1, MidCapI)
            BCap2 = LENGTHOFARC(Cap0, dpP1, MidCapI)
            gdBCapLength = BCap1 + BCap2
            ' Horizontal offset of MidCapI from the back underarm. FMidCapI repeats this offset
            ' beyond the front underarm at the same height, so both seam tops match.
            AddtlLength = Math.Abs(BUArmPt.X - MidCapI.X)
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            ' The front cap is two arcs meeting at the midpoint Cap1, each passing 0.25 off its
            ' end point, and gdFCapLength is their sum.
            LocateMid(Cap0, FUarmPt, Cap1)
            AddArcBP(Cap0, dpP1, Cap1)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap1)
            dpP2.X = FUarmPt.X - 0.25
            dpP2.Y = FUarmPt.Y
            AddArcBP(Cap1, dpP2, FUarmPt)
            FCap2 = LENGTHOFARC(Cap1, dpP2, FUarmPt)
            gdFCapLength = FCap1 + FCap2
            ' BUArmPt.X −6 and MidCapI.X −4 give AddtlLength 2, so with FUArmPt.X 5 FMidCapI sits
            ' at x = 7. The arc to it uses the same 0.25 offset as the back arc measured for
            ' BCap1.
            FMidCapI.X = FUArmPt.X + AddtlLength
            FMidCapI.Y = MidCapI.Y
            dpP1.X = FUArmPt.X + 0.25
            dpP1.Y = FUArmPt.Y
            AddArcBP(FUArmPt, dpP1, FMidCapI)

            ' Wrist is half the hem circumference, so the two wrist points start SleeveHemCir
            ' apart, centred on CenterBicep at y = 0.
            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            ' Each wrist point is re-placed with SleeveLength as the distance from its underarm
            ' point. The output is written back into the same variable that was read as the
            ' direction point.
            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUArmPt, FWristPt, udtSetting.SleeveLength, FWristPt)

            ' gdFinWrist is replaced twice below. Its final value is the sum of the two hem arcs
            ' that meet at x = 0.
            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
            ' The back seam drops straight down from MidCapI to wrist height, while the front seam
            ' runs from FMidCapI to the relocated FWristPt.
            FKirtleWristPt.X = MidCapI.X
            FKirtleWristPt.Y = BWristPt.Y
            AddLineBP(MidCapI, FKirtleWristPt)
            AddLineBP(FMidCapI, FWristPt)

            ' The front hem half passes 0.25 above the wrist line at x = 2, and the back half
            ' passes 0.25 below it at x = −2, so the halves curve in opposite directions.
            dpP1.X = 2
            dpP1.Y = FWristPt.Y + 0.25
            dpP2.X = 0
            dpP2.Y = FWristPt.Y
            AddArcBP(FWristPt, dpP1, dpP2)
            gdFinWrist = LENGTHOFARC(FWristPt, dpP1, dpP2)

            dpP0.X = FKirtleWristPt.X
            dpP0.Y = FWristPt.Y
            dpP1.X = -2
            dpP1.Y = FWristPt.Y - 0.25
            dpP2.X = 0
            dpP2.Y = FWristPt.Y

            AddArcBP(FKirtleWristPt, dpP1, dpP2)
            gdFinWrist = gdFinWrist + LENGTHOFARC(FKirtleWristPt, dpP1, dpP2)

            ' With iUnits 0, each difference is rounded to 2 places. With 1, the differences are
            ' scaled by dUnits and only the total is rounded. Any other value leaves gdCapDiff and
            ' gdBCapDiff unchanged. Front 9.5 − 9.0 = 0.5 and back 9.8 − 9.6 = 0.2 give CapDiff
            ' 0.15 and gdCapDiff 0.7.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = (Math.Round(gdFCapLength - gdFArmLength, 2))
                    gdBCapDiff = (Math.Round(gdBCapLength - gdBArmLength, 2))
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            ' Both underarm points share y = UArmLength, so this equals Bicep.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            ' gsPieceName is set just before each DrawText call, here with the sleeve layer 120.
            gsPieceName = "Sleeve"
            DrawText(dpP0, 120)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            ' The facing is drawn only for SleeveCuff 0 or 20.
            If udtStyle.SleeveCuff = 0 Or udtStyle.SleeveCuff = 20 Then HistoricKirtleSleeveFacing(FKirtleWristPt, FWristPt, FMidCapI)
        Catch ex As Exception
            ' The name reported is HistoricKirtleSleeve, also for errors thrown inside the facing
            ' routine.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a hem facing 3 deep for the kirtle sleeve, then passes the offset (10, −12) to
    ''' SeparatePieces. Errors go to HistoricKirtleSleeve's handler.
    ''' </summary>
    Friend Sub HistoricKirtleSleeveFacing(ByVal MidBWrist As Point2d, ByVal FWristPt As Point2d, ByVal NewMidBCap As Point2d)
        ' SeparatePieces is later given this same layer number, 124.
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        dpP1.X = 2
        dpP1.Y = FWristPt.Y + 0.25
        dpP2.X = 0
        dpP2.Y = FWristPt.Y
        ' The front hem arc is redrawn with the same points as on the sleeve, so the facing has
        ' its own copy on layer 124.
        AddArcBP(FWristPt, dpP1, dpP2)
        ' Facing depth is measured 3 up the front seam. The back edge is a vertical line at
        ' MidBWrist.X rising to the same height.
        Locate(FWristPt, NewMidBCap, 3, P0)
        AddLineBP(FWristPt, P0)
        dpP0.X = MidBWrist.X
        dpP0.Y = FWristPt.Y
        dpP1.X = -2
        dpP1.Y = FWristPt.Y - 0.25
        dpP2.X = 0
        dpP2.Y = FWristPt.Y
        ' The back hem arc repeats the sleeve's, from MidBWrist through (−2, wrist y − 0.25) to
        ' (0, wrist y).
        AddArcBP(MidBWrist, dpP1, dpP2)
        ' P1 takes P0's height, so the top edge from P0 to P1 is horizontal.
        P1.X = MidBWrist.X
        P1.Y = P0.Y
        AddLineBP(MidBWrist, P1)
        AddLineBP(P0, P1)
        ' The grainline sits 4.5 left of the front wrist point and runs from 0.5 below the top
        ' edge down to y = 0.25.
        dpP0.X = FWristPt.X - 4.5
        dpP0.Y = P1.Y - 0.5
        dpP1.X = dpP0.X
        dpP1.Y = 0.25
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P1.X + 1
        dpP0.Y = P1.Y - 0.5
        gsPieceName = "Sleeve Hem Facing"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, False)
        ' SeparatePieces runs last, after the text and any seams are on layer 124.
        dpP0.X = 10
        dpP0.Y = -12
        SeparatePieces(124, dpP0)
    End Sub

End Module
