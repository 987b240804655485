' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modGlobals
Imports AltaTia.modStructures
Imports CADEngineCameo.NET
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraEditors
Imports FocusedTextBox
Imports System.Math
Imports System.Reflection
Imports VB = Microsoft.VisualBasic

Partial Module modSlackStyles

	Private P0, P1, P2, P3, P4, P5, Int1 As Point2d
	Private LegLength, ArcLength As Double
	Private dpP0, dpP1, dpP2, Ss, Inseam As Point2d
	Private Crotch, FWaist, BWaist, dAngle, FGrain, BGrain, FHem, BHem, FDart As Double
	Private DartPoint, BUDartPoint As Point2d
	Private FSideHem, BSideHem, CenterHem As Point2d
	Private FSideHip, BSideHip As Point2d
	Private CenterWaist, BSideWaist, SsPivotPt, INPivotPt, SsAtKnee, InseamAtKnee As Point2d
	Private CbWaistPt, FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3 As Point2d
	Private FMidCrotch, BMidCrotch, CfWaistPt As Point2d
	Private CrotchInt, MidCrotch, FMidHip, BMidHip, FMidSideHip, BMidSideHip, FCrotchPt As Point2d
	Private BInseamAtKnee, BCrotchPt, BSs, BInseam, BikeFCrotchPt, BikeFInseam As Point2d
	Private SDart, dFSideseamLength As Double
	Private DartAngle As Double
	Private BDart, FCrotchExt, BCrotchExt As Double
	Private FCwd, BCwd As Double
	Private DartPt3, RDart4, LDart4, DartPt4 As Point2d
	Private FWaistLen, BWaistLen, dYokeWidth As Double
	Private gdpFSsAtHem, FCenterHem, BCenterHem As Point2d
	Private bReturnVal As Boolean
	Private lLayer As Integer
	Private EHandle As Long
	Private InseamAtHem, gdpFSideseamAtHem, gdpFInseam, gdpFInseamAtHem As Point2d
	Private gdFInseamLen As Double
	Private YokeSideWaist, BackYokePt As Point2d
	Private InseamDiff As Double
	Private BInseamLen As Double
	Private WaistAtSide As Double
    Dim HemAllowance As Double
    Dim FExtension As Double
    Dim BExtension As Double
    Dim LeftBot As modStructures.Point2d
    Dim RightBot As modStructures.Point2d
    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double

    Friend Sub DrawFrontHipDart(ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'This procedure will draw the hip darts on the front
        Dim DartLength As Double 'Point at which dart touches edge of pattern
        ' For example, a hip circumference of 40 gives darts 5 long.
        DartLength = udtMeas.HipCir / 8 ' Primary variable used to calculate the size of the dart
        Select Case udtStyleText.LStyle
            ' Stretch Yoke gets no front hip dart.
            Case "Stretch Yoke"

            Case Else 'Draw the hip darts

                Select Case udtStyle.WaistFit
                    Case 2 'slightly fitted
                        ' The dart centre is halfway down the side from waist to hip, with legs 1
                        ' above and below it. For example, HipDepth 8 puts them at 3, 4 and 5. The
                        ' LinePt point only sets the direction; Locate then resets the dart point
                        ' to DartLength from the centre.
                        Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                        Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                        Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                        LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(DartPt1, DartPoint)

                    Case Else
                        'Fitted & Semi-Fitted
                        If udtStyle.LWaist = 3 Then 'casing
                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                            Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                            LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                            Locate(DartPt1, DartPoint, DartLength, DartPoint)
                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(DartPt1, DartPoint)
                        Else
                            Select Case udtStyleText.LStyle 'lwaist is not casing 
                                Case "Boyfriend"
                                    Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                    Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                    Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                                    LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                                    Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                Case Else
                                    Select Case udtStyle.LWaist
                                        Case 7
                                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                            Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                                            LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                                            Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                        Case Else 'Low Waist is 4
                                            'Set temporary point
                                            FMidSideHip.X = FSideHip.X
                                            ' For the remaining waists the side is treated as an
                                            ' arc rising 0.25 above the side hip, and the dart
                                            ' points are measured along that arc. The direction is
                                            ' then taken from FSideHip with a positive angle
                                            ' instead of from FSideWaist.
                                            FMidSideHip.Y = FSideHip.Y + 0.25
                                            'Locate temporary arc points
                                            LocatePtArc(FSideWaist, FMidSideHip, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                            LocatePtArc(FSideWaist, FMidSideHip, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                            LocatePtArc(FSideWaist, FMidSideHip, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                                            LinePt(DartPt1, FSideHip, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                                            Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                    End Select
                            End Select
                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(DartPt1, DartPoint)
                        End If
                End Select
        End Select
    End Sub

    Friend Sub GetFrontKneeLine(ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d, ByRef SsAtKnee As Point2d, ByRef InseamAtKnee As Point2d)
        'On these styles the side seam and inseam bend at the knee
        Dim CrotchKneeDepth As Double
        CrotchKneeDepth = udtSetting.KneeDepth
        With udtStyle
            Select Case .PantLegStyle
                Case 2 '2 Straight Legs
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"
                            ' The knee point is KneeDepth along the line from side waist to side
                            ' hem. The inseam keeps the hem X, so it runs straight from knee to
                            ' hem.
                            Locate(FSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            'We adjust for a straight slacks style due to the hip not fitting
                            CrotchKneeDepth = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                            ' Knee depth is measured from a point 1 + HipShape below the side hip
                            ' instead of from the waist, so it is shortened by HipDepth + 1. For
                            ' example, 23 - (8 + 1) = 14.
                            dpP1.X = FSideHip.X
                            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            Locate(dpP1, Ss, CrotchKneeDepth, SsAtKnee)
                            ' dpP0 at X = 0 only supplies a second point at knee height, giving a
                            ' horizontal line for FindInt to cross with the crotch-to-inseam line.
                            ' This overwrites the shared dpP0 and dpP1.
                            dpP0.X = 0
                            dpP0.Y = SsAtKnee.Y
                            FindInt(SsAtKnee, dpP0, FCrotchPt, Inseam, InseamAtKnee)
                    End Select

                Case 4 'Straight Legs
                    Select Case udtStyleText.LStyle
                        Case "Culottes"
                            ' The knee is the hem width centred on FSideHip.X + FGrain, plus
                            ' KneeCir on each side. For example, hip X 10, grain 2, hem 9 and
                            ' KneeCir 1 give 6.5 and 17.5, which is 11 wide. The height is
                            ' KneeDepth below the side waist, raised by SsDrop.
                            SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            Locate(FSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            ' The height comes from Locate, but X is forced to the side hip, so
                            ' the side seam runs straight down from hip to knee.
                            SsAtKnee.X = FSideHip.X
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select

                Case Else
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"

                            Locate(FSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select
            End Select

            ' This is applied after the Select, so for leg style 1 it shifts whichever knee points
            ' were set above. The front moves toward negative X; the back moves the other way.
            If .PantLegStyle = 1 Then
                'Need to adjust for a pant style that streaches back
                SsAtKnee.X = SsAtKnee.X - udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X - udtSetting.PantHemMove
            End If
        End With
    End Sub

    Friend Sub DrawPantsCrotchTuck(ByVal FMidHip As Point2d, ByVal FSideHip As Point2d)
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y
        LegLength = LINELENGTH(dpP0, FSideHip)

        ' The tuck centre runs along hip level, from the mid-hip X to the side hip.
        DrawDartCenter(dpP0, FSideHip)

        ' Two arc markings sit 0.5 above and below hip level, each with its middle 0.25 toward
        ' negative X from the mid-hip X. This overwrites the shared dpP0 and dpP1.
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y - 0.5
        dpP1.X = FMidHip.X - 0.25
        dpP1.Y = FSideHip.Y - 0.5
        DrawArcMarkings(dpP0, dpP1, FSideHip)

        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y + 0.5
        dpP1.X = FMidHip.X - 0.25
        dpP1.Y = FSideHip.Y + 0.5
        DrawArcMarkings(dpP0, dpP1, FSideHip)
    End Sub

    Friend Sub GetBackKneeLine(ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal BCrotchPt As Point2d, ByVal BGrain As Double, ByVal BHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d, ByRef SsAtKnee As Point2d, ByRef InseamAtKnee As Point2d)
        'On these styles the side seam and inseam bend at the knee
        'set depth
        Dim CrotchKneeDepth As Double
        CrotchKneeDepth = udtSetting.KneeDepth
        With udtStyle

            Select Case .PantLegStyle
                Case 2 '2 Straight Legs
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"
                            Locate(BSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            'We adjust for a straight slacks style due to the hip not fitting
                            CrotchKneeDepth = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                            dpP1.X = BSideHip.X
                            dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            Locate(dpP1, Ss, CrotchKneeDepth, SsAtKnee)
                            dpP0.X = 0
                            dpP0.Y = SsAtKnee.Y
                            FindInt(SsAtKnee, dpP0, BCrotchPt, Inseam, InseamAtKnee)
                    End Select
                Case 4 'Cullottes
                    Select Case udtStyleText.LStyle
                        Case "Culottes"
                            ' This mirrors the front: the grain offset is subtracted, the side
                            ' seam takes the plus side and the inseam the minus side.
                            SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                            SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            Locate(BSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            SsAtKnee.X = BSideHip.X
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select
                Case Else
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"
                            Locate(BSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                            SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select
            End Select


            If .PantLegStyle = 1 Then
                'Need to adjust for a pant style that streaches back
                SsAtKnee.X = SsAtKnee.X + udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X + udtSetting.PantHemMove
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws the inset panel on layer 131 and the rest of the front on layer 108, then offsets the
    ''' panel layer away from the front.
    ''' </summary>
    Friend Sub PullOnPantsInsetPanelFront()
        Try
            Dim PBand As Point2d, PKneeWidth As Point2d, dpWaistbandWidth As Double
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee) ' changed to give knee line point values
            Select Case udtStyle.LWaist 'check waistline style
                Case 0 'No Waist Style
                Case 1 'Side Elastic
                Case 2 'Elastic back
                Case 3 'ALL around Elastic
                    ' For all-around elastic the side waist moves straight out to the hip, so the
                    ' Locate below measures down a vertical side.
                    FSideWaist.X = FSideHip.X
            End Select
            ' Writes back into the shared settings, so the clamped yoke depth stays for later
            ' drafts.
            If udtSetting.LYokeDepth > udtSetting.HipDepth Then udtSetting.LYokeDepth = udtSetting.HipDepth - 1
            LegLength = LINELENGTH(CfWaistPt, FMidHip)
            If LegLength > udtSetting.LYokeDepth Then
                PBand.X = 0
                PBand.Y = CfWaistPt.Y - udtSetting.LYokeDepth
                Locate(FSideWaist, FSideHip, udtSetting.LYokeDepth - 2, PKneeWidth)
            Else
                PBand.X = 0
                PBand.Y = CfWaistPt.Y - (LegLength - 0.5)
                Locate(FSideWaist, FSideHip, LegLength - 2.5, PKneeWidth)
            End If
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            ' Every style squares the side waist to the hip from here on, whatever the waist style
            ' did above.
            FSideWaist.X = FSideHip.X
            DrawCF(CfWaistPt, PBand)
            ' Must directly follow DrawCF so the handle tagged as the mirror line is the CF line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
            DrawMarkings(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ' Twice the band width plus seam allowance plus 0.125. For example, band 1.25 and seam
            ' 0.625 give 3.25 above the waist.
            dpWaistbandWidth = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125
            With dpP0
                .X = CfWaistPt.X
                .Y = CfWaistPt.Y
            End With
            With dpP1
                .X = CfWaistPt.X
                .Y = CfWaistPt.Y + dpWaistbandWidth
            End With
            DrawHemlineSeam(dpP0, dpP1)
            With dpP0
                .X = CfWaistPt.X
                .Y = CfWaistPt.Y + dpWaistbandWidth
            End With
            With dpP1
                ' The band rectangle stops one seam allowance short of the side hip.
                .X = FSideHip.X - udtSetting.SeamAll
                .Y = CfWaistPt.Y + dpWaistbandWidth
            End With
            DrawHemlineSeam(dpP0, dpP1)
            With dpP0
                .X = FSideHip.X - udtSetting.SeamAll
                .Y = CfWaistPt.Y + dpWaistbandWidth
            End With
            With dpP1
                .X = FSideHip.X - udtSetting.SeamAll
                .Y = FSideWaist.Y
            End With
            DrawHemlineSeam(dpP0, dpP1)
            AddLineBP(FSideWaist, PKneeWidth)
            dpP0.X = PBand.X - 0.25
            dpP0.Y = PBand.Y
            ' The panel's lower curve. The same arc is drawn again on the front layer so both
            ' pieces carry the joining seam.
            AddArcBP(PBand, dpP0, PKneeWidth)
            ' The panel's seams are added while its layer is still current, before switching to
            ' the front layer.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = PBand.Y - udtSetting.SeamAll
                DrawCF(PBand, dpP0)
                AddSeams(131, colYFront, True)
            End If
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(PKneeWidth, FSideHip)
            dpP0.X = PBand.X - 0.25
            dpP0.Y = PBand.Y
            AddArcBP(PBand, dpP0, PKneeWidth)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)
            ' The knee line is only drawn when the finished length reaches past the knee. Knee
            ' depth 23 and crotch depth 10 need a length over 13. Otherwise the stored knee width
            ' keeps its previous value.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                'draw knee line adjustment
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            With dpP0
                .X = FSideHip.X + FGrain
                .Y = FSideHip.Y
            End With
            With dpP1
                .X = FSideHip.X + FGrain
                .Y = Ss.Y + 2
            End With
            DrawGrainline(dpP0, dpP1)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(PBand, FMidHip)
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
            ' With a drawstring hem only peg, paper bag and loose fit legs get a cuff. Any other
            ' leg style gets no hemline.
            If udtStyle.PantsHemline = 5 Then 'drawstring
                Select Case udtStyle.PantLegStyle
                    Case 2 'Peg leg
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        'paper bag and loose fit
                        dpP0.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir 'knee line
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 - udtSetting.KneeCir 'knee line
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            With dpP0
                .X = -4
                .Y = CfWaistPt.Y - 1
            End With
            gsPieceName = "Inset Panel"
            DrawText(dpP0, 131)
            With dpP0
                .X = -4
                .Y = PBand.Y - 4
            End With
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
            With dpP0
                .X = 0
                .Y = 3
            End With
            ' Offsets only the panel layer, leaving the front where it was drafted.
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

	'END create pant darted slacks
	'Add Pant Darts to back
	Friend Sub DartedSlacksBack()
        gActiveCAD.SetLayer(-1, 112) 'slack back layer
		gActiveCAD.SetColor(-1, colLBack)
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, _
							BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		'1.174 changes to fixup front darts and back darts
		SlackBackPantLength(Ss, Inseam)

		' The back mirrors the front: the grainline is at BSideHip.X - BGrain, and PantHemMove is
		' added here where the front subtracts it.
		SsAtKnee.X = BSideHip.X - (BGrain) + BHem / 2 + udtSetting.KneeCir + udtSetting.PantHemMove
		SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		InseamAtKnee.X = BSideHip.X - (BGrain) - BHem / 2 - udtSetting.KneeCir + udtSetting.PantHemMove
		InseamAtKnee.Y = SsAtKnee.Y
		'check number of waist darts and create accordingly
		Select Case udtStyle.LWaist
			Case 3, 10 : DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
			Case Else
				Select Case udtStyle.NumBWaistDarts
					Case 1 : If udtStyle.WildCut = True Then DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt) Else DrawOneBackPantDart()
					Case 2 : If udtStyle.WildCut = True Then DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt) Else DrawTwoBackPantDarts()
					Case 3 : If udtStyle.WildCut = True Then DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt) Else DrawThreeBackPantDarts(BSideWaist)
				End Select
		End Select

		' Wild cut darts already end at the side waist, so a straight line joins them to the hip
		' in place of the curved side.
		If udtStyle.WildCut = True Then
			'join pattern to wild cut darts
			AddLineBP(BSideWaist, BSideHip)
		Else
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			If udtStyle.LClosure = 15 Then DrawMarkings(BSideWaist, BSideHip) Else AddArcBP(BSideWaist, dpP1, BSideHip)
		End If

		' Hip markings are only for garment type 1, but the filled rectangle is placed for every
		' type.
		If giGarmentType = 1 Then
			dpP0.X = BMidHip.X
			dpP0.Y = BSideHip.Y
			DrawMarkings(dpP0, BSideHip)
		End If
		FilledRectangleMarking(BSideHip)

		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		AddLineBP(BSideHip, dpP1)

		'add back grainlines
		dpP0.X = (BSideHip.X) - (BGrain)
		dpP0.Y = (BSideHip.Y)
		dpP1.X = (BSideHip.X) - (BGrain)
		dpP1.Y = Ss.Y + 2
		DrawGrainline(dpP0, dpP1)


		'create back slacks kneeline
		If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
			DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If
        '********************** Back leg *********************************************
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)


		AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)


		'draw back ss and inseam lines
		DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

		DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
		'add seams
		If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
		'draw print name
		'put in left over material area
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Back"
		DrawText(dpP0, 112)

		'for automarker because the pant back piece is the biggest in length
		dpP0.X = FSideHip.X
		dpP0.Y = 0
		SeparatePieces(112, dpP0)
	End Sub

    ''' <summary>
    ''' Pull-on front: the side waist is squared straight up from the side hip, with no waist
    ''' shaping at the side.
    ''' </summary>
    Friend Sub PullOnPantsFront()

        Try
            'SET LAYER AND COLOR
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                              FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist,
                              BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            ' This is set after GetFrontKneeLine, so the knee line was worked out from the
            ' original side waist. From here on, the side seam runs straight up from the hip.
            FSideWaist.X = FSideHip.X
            ' Rounding to three places lets a tiny floating-point difference still count as a
            ' level waist. A level waist is drawn straight; otherwise it is an arc through a point
            ' 3 left of centre front and 0.01 below it.
            If Math.Round(CfWaistPt.Y, 3) = Math.Round(FSideWaist.Y, 3) Then
                ' The waist starts at the centre front, CfWaistPt (X 0 for a pull-on waist, -FDart
                ' where front darts were picked), where the centre front line below starts.
                dpP0.X = CfWaistPt.X

                dpP0.Y = CfWaistPt.Y

                AddLineBP(dpP0, FSideWaist)
                gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
            Else

                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y

                dpP1.X = 0 - 3.0#
                dpP1.Y = CfWaistPt.Y - 0.01

                AddArcBP(dpP0, dpP1, FSideWaist)
                gdFWaistLength = LENGTHOFARC(dpP0, dpP1, FSideWaist)
            End If


            Select Case udtStyle.LClosure
                ' With side buttons, the side seam above the hip is shown as markings instead of a
                ' line.
                Case 21
                    DrawMarkings(FSideWaist, FSideHip)
                Case Else
                    AddLineBP(FSideWaist, FSideHip)
            End Select

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            If udtStyle.LClosure = 21 Then  'Side Button Closure
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt,
                      FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
            If udtStyle.PantsHemline = 5 Then   'Cuffs
                Select Case udtStyle.PantLegStyle
                    Case 2  'Skinny Slack
                        dpP0.X = FSideHip.X 'waist band height
                        dpP0.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4 'Straight Slack
                        dpP0.X = FSideHip.X + FGrain - (FHem * 0.5) + udtSetting.KneeCir 'waist band height
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        dpP1.X = FSideHip.X + FGrain + (FHem * 0.5) - udtSetting.KneeCir 'waist band height
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select

            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If
            If udtMeas.SeatedFigure = True Then
                DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If
            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
        Catch exp As Exception
            Dim Source As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, exp)
        End Try

    End Sub

    Friend Sub PullOnPantsBack()
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        ' This must come after GetPantDimensions, which fills BDart; set earlier, it would be
        ' overwritten. Pull-on backs always use 0.5 here.
        BDart = C_ADJUST_IN_BOTH_PANTS1 '0.5
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' The side waist moves straight above the side hip so the waist-to-hip side line is
        ' vertical. GetBackKneeLine above has already used the unmoved point.
        BSideWaist.X = BSideHip.X
        If udtStyle.WildCut Then
            ' gdWildCutAngle is in degrees. CbWaistPt and BSideWaist are each passed through
            ' LinePt from BSideHip with their own current distance and the same -dAngle.
            dAngle = DEG2RAD(gdWildCutAngle)

            LegLength = LINELENGTH(BSideHip, CbWaistPt)
            LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

            dpP1.X = -(gdBodyWidth - 3)
            dpP1.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideHip, dpP1)
            LinePt(BSideHip, dpP1, LegLength, -dAngle, dpP1)

            LegLength = LINELENGTH(BSideHip, BSideWaist)
            LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

            AddArcBP(CbWaistPt, dpP1, BSideWaist)
            gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)

            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select

        Else
            ' Rounding to 3 places keeps tiny float differences from choosing the arc. A level
            ' waist gives a straight line; otherwise the arc passes through a point at CB height
            ' with X = -(gdBodyWidth - 3), e.g. width 10 gives X = -7.
            If Math.Round(CbWaistPt.Y, 3) = Math.Round(BSideWaist.Y, 3) Then
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Else
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = CbWaistPt.Y
                AddArcBP(CbWaistPt, dpP1, BSideWaist)
                gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)
            End If

            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        End If

        dpP1.X = BSideHip.X
        ' The short hip-shape line runs downward (Y falls toward the hem) by 1 + HipShape, e.g.
        ' 1.5 for HipShape 0.5.
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        'Draw grainline.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)
        '*****************************************************************************

        ' only draw knee line if pants length is more than Seat height.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        ' Crotch length is the straight CB segment plus the crotch arc. LegLength is reused as
        ' scratch for the arc length.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        ' LClosure 21 also draws the side seam as markings above, so the two checks must stay in
        ' step.
        If udtStyle.LClosure = 21 Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' With hemline 5, only leg styles 2 and 1 or 4 draw a cuff. Any other leg style gets no
        ' hem at all.
        Select Case udtStyle.PantsHemline
            Case 5
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        RolledCuff(dpP0, Ss, BCrotchPt, Inseam)
                    Case 1, 4 ' Straight legged.
                        ' The cuff points sit at knee level, BHem/2 either side of the grainline
                        ' and pulled in by KneeCir. Example: hip X 0, BGrain 5, BHem 8, KneeCir
                        ' 0.5 gives -1.5 and -8.5.
                        dpP0.X = BSideHip.X - BGrain + (BHem / 2) - udtSetting.KneeCir
                        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = BSideHip.X - BGrain - (BHem / 2) + udtSetting.KneeCir
                        dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Case Else
                DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End Select

        If udtMeas.SeatedFigure Then
            DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)   'Dart for seated figure.
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2

        ' DrawText reads the global gsPieceName, so it must be set just before each text call.
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub

    Friend Sub WrapPantsFront()
        ' These locals hide the module fields of the same name, so GetPantDimensions, GetWaist and
        ' LegLength-based totals here never change the module-level FWaist and BWaist.
        Dim FWaist As Double
        Dim BWaist As Double
        Dim FHip As Double
        Dim BHip As Double

        Dim origSS As New Point2d
        Dim origBSS As New Point2d

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
                FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            SlackFrontPantLength(Ss, Inseam)

            ' draw the knee lines
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam,
                SsAtKnee, InseamAtKnee)

            ' Saves the front side-seam hem level before SlackBackPantLength overwrites Ss and
            ' Inseam. origBSS pairs the inseam X with the side-seam Y, so both back hem ends are
            ' later put back on one level.
            origSS.X = Ss.X
            origSS.Y = Ss.Y

            origBSS.X = Inseam.X
            origBSS.Y = Ss.Y

            ' get waist and hip dart values
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' ---- hipline and waist for PULL ON & SLACK Offset from the center front <or> center back
            FSideHip.X = -(Math.Abs(FSideHip.X) + FHip / 2)
            FSideWaist.X = FSideHip.X

            AddLineBP(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            AddLineBP(FSideWaist, FSideHip)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                Case 9 : DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                 AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength


            ' This will be called only when the pant Length is disputed due to the
            ' length of the Crotch length(Inseam.Y - Crotchpoint.y != 0 while
            ' the inseam and SS don't need to move any lower once they are adjusted -22.JUL.2008

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem,
                Ss, Inseam, SsAtKnee.Y)

            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            ' If there is room draw the knee markings

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' draw the front grainline
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0.0# Then AddSeams(108, colLFront, True)


            ' move the text
            dpP0.X = FSideHip.X + 5
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)

            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            ' change the layer and color
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            SlackBackPantLength(Ss, Inseam)

            ' draw the knee lines
            GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam,
                SsAtKnee, InseamAtKnee)

            ' The back side moves toward the center by half the back hip value. Example: X -12 and
            ' BHip 2 give -11.
            BSideHip.X = -(Math.Abs(BSideHip.X) - BHip / 2)
            BSideWaist.X = BSideHip.X

            ' move the SS and inseam lines
            Ss.Y = origSS.Y
            Inseam.Y = origBSS.Y

            ' make the back waistline and hipline
            AddLineBP(CbWaistPt, BSideWaist)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            AddLineBP(BSideWaist, BSideHip)

            AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

            LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

            AddLineBP(BMidHip, CbWaistPt)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

            DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)


            ' draw the back grainline
            dpP0.X = BSideHip.X - BGrain
            dpP0.Y = BSideHip.Y
            dpP1.X = BSideHip.X - BGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' If there is room draw the knee markings

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(SsAtKnee, InseamAtKnee)
                gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            If udtSetting.SeamAll > 0.0# Then AddSeams(112, colLBack, True)

            ' move the text
            dpP0.X = BSideHip.X - 5
            ' The back label uses the front waist level, so both labels line up.
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Back"
            DrawText(dpP0, 112)


            ' Update overall Front and Back waistline lengths
            gdFWaistLength += LegLength / 2
            gdBWaistLength += LegLength / 2

            ' The back piece is shifted left by twice the front hip value, and the same offset is
            ' kept in gdSloperXOffset.
            dpP0.X = -(FHip * 2)
            dpP0.Y = 0
            SeparatePieces(112, dpP0)

            gdSloperXOffset = dpP0.X
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Boyfriend front: a straight side from waist to hip, with knee and grain taken from FHem. It
    ''' always gets a hemline unless the treatment is 5, and has no jumpsuit handling. It does not
    ''' call the back.
    ''' </summary>
    Friend Sub BoyfriendSlacks()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            If udtStyle.LClosure = 15 Then DrawMarkings(FSideWaist, FSideHip) Else AddLineBP(FSideWaist, FSideHip)

            FilledRectangleMarking(FSideHip)


            ' The knee line spans FHem from the side hip.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = FSideHip.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FHem
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, dpP1)
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)
            End If

            dpP0.X = FSideHip.X + (FHem / 2)
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + (FHem / 2)
            dpP1.Y = Ss.Y + 2

            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            AddLineBP(CfWaistPt, FMidHip)

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)


            If udtStyle.HemlineTreatment = 5 Then ' rolled cuff
                dpP0.X = FSideHip.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FHem
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)

            End If

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

	''' <summary>
	''' Unlike the two front routines, this has no error handler, so an exception passes to the
	''' caller with the back only partly drawn.
	''' </summary>
	Friend Sub BoyfriendSlacksBack()

		' DESCRIPTION:
		'   Draws the back pattern piece for the Boyfriend style.
		'

		Dim dBWorkNum As Double = 0.0R

		'Make the drawing layer active
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)

		' Get pants dimensions from the waist to the crotch
		' This function will set Waist, Hips and Crotch amounts for a specific fit (selected in the NewStyle dialog box)
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, _
						BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, _
						BCrotchExt, FDart, BDart, SDart)

		Call BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)

		'Get the position of the base Ss and Inseam lengths at the knee
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

		'Draw the back darts and waist folds
		Select Case udtStyle.LWaist

			Case 3, WaistStyleIn.Casing, WaistStyleIn.BulletCasing
				Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

			Case WaistStyleIn.RFacing
				'Draw the back waist
				Call AddLineBP(CbWaistPt, BSideWaist)

				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

			Case WaistStyleIn.SquareElastic
				If udtStyle.WildCut Then
					Call DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
				Else
					Call DrawElasticPantBackDarts(BSideWaist)
				End If

			Case Else
				Select Case udtStyle.NumBWaistDarts

					Case 1
						If udtStyle.WildCut Then
							Call DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
						Else
							'Call the routine that gets the coordinates
							Call DrawOneBackPantDart()
						End If

					Case 2
						If udtStyle.WildCut Then
							Call DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
						Else
							'Call the routine that gets the coordinates
							Call DrawTwoBackPantDarts()
						End If

					Case 3
						If udtStyle.WildCut Then
							Call DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
						Else
							Call DrawThreeBackPantDarts(BSideWaist)
						End If

				End Select

		End Select

		'Draw the side seam
		Select Case udtStyle.LClosure
			Case 15
				Call DrawMarkings(BSideWaist, BSideHip)

			Case Else
				Call AddLineBP(BSideWaist, BSideHip)

		End Select

		'Draw the hip point
		Call FilledRectangleMarking(BSideHip)

		If udtStyle.LClosure = 15 Then Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)


		If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)


		Call FilledRectangleMarking(BSideHip)

		'Draw the grainline
		With dpP0
			.X = BSideHip.X - BHem / 2
			.Y = BSideHip.Y
		End With

		With dpP1
			.X = BSideHip.X - BHem / 2
			.Y = Ss.Y + 2
		End With

		Call DrawGrainline(dpP0, dpP1)

		'Get coordinates for the knee line
		If (udtSetting.PantsFinLength) > (udtSetting.KneeDepth - gdCrotchDepth) Then
			'Draw the knee line
			Call DrawBackKneeline(InseamAtKnee, SsAtKnee)

			gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
		End If


		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

		Call AddLineBP(BMidHip, CbWaistPt)

		'Total Length of Crotch Length Back
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

		'Draw the back shaping for the SS and Inseam
		Call DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

		'Complete the hemline
		If udtStyle.PantsHemline = PantHemlineStyle.Rolled Then
			' Draw a rolled cuff along the bottom hemline
			With dpP0
				.X = BSideHip.X
				.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			End With
			With dpP1
				.X = BSideHip.X - BHem
				.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			End With
			Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
		End If

		If udtStyle.PantsHemline <> PantHemlineStyle.Rolled Then Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)


		If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

		With dpP0
			' The label is placed relative to gdBodyWidth, 4 below the centre back waist.
			.X = -(gdBodyWidth - 2)
			.Y = CbWaistPt.Y - 4
		End With

		gsPieceName = "Back"

		Call DrawText(dpP0, 112)

		'Separate the pieces
		With dpP0
			' The back is moved by the front side hip's X, taken from the same GetPantDimensions
			' call.
			.X = FSideHip.X
			.Y = 0
		End With

		Call SeparatePieces(112, dpP0)

	End Sub

    ''' <summary>
    ''' A plain rectangle, twice the front plus back hip width long and one waistband width high.
    ''' For example, hips 10 and 11 give 42. There is no error handler here, so failures reach the
    ''' caller.
    ''' </summary>
    Friend Sub WrapPantsTie()
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)
        Dim FLength As Double, dLength As Double
        Dim FHipWidth As Double, BHipWidth As Double, P0 As Point2d, P1 As Point2d
        GetHip(FHipWidth, BHipWidth)
        dLength = (FHipWidth + BHipWidth) * 2
        FLength = udtSetting.WaistbandWidth
        P0.X = 0
        P0.Y = FLength
        P1.X = 0
        P1.Y = 0
        AddLineBP(P0, P1)
        P0.X = 0
        P0.Y = FLength
        P1.X = dLength
        P1.Y = FLength
        AddLineBP(P0, P1)
        P0.X = dLength
        P0.Y = FLength
        P1.X = dLength
        P1.Y = 0
        AddLineBP(P0, P1)
        P0.X = 0
        P0.Y = 0
        P1.X = dLength
        P1.Y = 0
        AddLineBP(P0, P1)
        P0.X = dLength / 2
        P0.Y = 1
        gsPieceName = "Pattern: Wrap Pants Tie"
        DrawTextToAngle(P0, 0)
        P0.X = dLength / 2
        ' Places the cut count 0.375 below the title.
        P0.Y = P0.Y - 0.375
        gsPieceName = "Cut 4"
        DrawTextToAngle(P0, 0)
        If udtSetting.SeamAll > 0 Then
            AddSeams(131, colYFront, False)
        End If
        ' Offsets the tie by its own length to the left.
        P0.X = -((FHipWidth + BHipWidth) * 2)
        P0.Y = gdSideseam + 4
        SeparatePieces(131, P0)
    End Sub

    ''' <summary>
    ''' Side placket front piece. It always uses a casing and a straight side seam, with the placket
    ''' running from the side waist down to Ss. PantLegStyle and PantsHemline are not consulted.
    ''' </summary>
    Friend Sub SidePlacketSlacksFront()

        Try

            ' -------------------------------------------------------------------------------
            '              Locate the points for the front pants pattern
            '              LAYER = 108 'Front Pattern
            ' -------------------------------------------------------------------------------
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            'Firstly locate Ss and Inseam
            SlackFrontPantLength(Ss, Inseam)

            '  Locates arcs and lines of the pants style (Front).
            'Then locate the front pattern knee points at Ss and Inseam

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' The layer is set after the dimension calls here, which is still before anything is
            ' drawn.
            gActiveCAD.SetLayer([CADLayer]:=108)
            gActiveCAD.SetColor([CADColour]:=colLFront)

            'The following dp's are used to draw the notches as the lines and are used for the drawing of the knee curves
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + QTR_INCH

            ' Draw the front pants casing.
            Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

            Call AddLineBP(FSideWaist, FSideHip)
            ' The placket runs from the side waist to the side seam hem point Ss, so Ss must
            ' already be located.
            Call FrontSideseamPlacket(FSideWaist, Ss)
            Call FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)

            Call AddLineBP(FSideHip, dpP1)

            ' Draw the KneeLine of the front pants pattern.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0

            Call DrawGrainline(dpP0, dpP1)

            ' Draw in the final Front Crotch slant trouser line.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case udtStyle.LClosure

                Case 9 'Zipper Fly (fly front)
                    ' Draw the markings line, representing where the cloths overlaps the 
                    '   back waistband of the pants for this fly front closure.
                    Call DrawMarkings(CfWaistPt, FMidHip)

                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)

            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)


            ' Draws the hemline of the front pants.
            Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            If udtMeas.SeatedFigure Then Call DrawPantsCrotchTuck(FMidHip, FSideHip)

            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

            If (udtStyle.LClosure = 9) Then
                ' Draw the cut on fly style of closure for the front waistband
                Call CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                ' Add a seam allowance to the front pattern piece.
                ' Draw the top and bottom of each piece first.
                AddSeams(108, colLFront, True)
            End If

            ' Locate the text FRONT PANTS STYLE
            dpP0.X = FSideHip.X / 2.0
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0)
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

            ' Generate the pants text on the plot.
            Select Case giGarmentType
                Case TROUSERS

                    Select Case udtStyle.ULength
                        Case THREE_QUARTER_PANTS
                            dpP0.X = 0.0
                            dpP0.Y = (CfWaistPt.Y + 3.0) * (-1.0)
                        Case FOUR_FIFTHS_PANTS
                            dpP0.X = 0.0
                            dpP0.Y = (CfWaistPt.Y + 7.0) * (-1.0)
                    End Select
                    Call SeparatePieces(108, dpP0)
                    gdSloperYOffset = CfWaistPt.Y

            End Select

        Catch ex As Exception

            Dim sProcName As String

            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Side placket back piece. It always uses a casing, with no Try, so exceptions reach the
    ''' caller.
    ''' </summary>
    Friend Sub SidePlacketSlacksBack()

        ' -----------------------------------------------------------------------
        '             Locate the points and draw the lines for the back pants pattern
        ' -----------------------------------------------------------------------

        gActiveCAD.SetLayer([CADLayer]:=112)
        gActiveCAD.SetColor([CADColour]:=colLBack)

        ' First locate Ss and Inseam
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Call SlackBackPantLength(Ss, Inseam)

        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + QTR_INCH

        ' -------------------------------------------------------------------------------------
        '              Locates arcs and lines of the pants style (Back).
        ' -------------------------------------------------------------------------------------

        Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

        Call AddLineBP(BSideWaist, BSideHip)

        Call FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0 + udtSetting.HipShape)

        ' On this piece, the short line below the side hip is drawn as markings rather than a
        ' solid line.
        Call DrawMarkings(BSideHip, dpP1)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0

        Call DrawGrainline(dpP0, dpP1)

        ' Draw the KneeLine of the back pants pattern.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        ' Draw in the final Back Crotch slant trouser line.
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        Call AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        ' The back placket runs from the back side waist to Ss, which here is the back hem point
        ' from SlackBackPantLength.
        Call BackSideseamPlacket(BSideWaist, Ss)

        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' Draw in the back pants hemline.
        Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)


        If udtSetting.SeamAll > 0 Then
            ' Add a seam allowance to the back pattern piece.
            ' Draw the top and bottom of each piece first.
            AddSeams(112, colLBack, True)
        End If

        ' Locate the text BACK PANTS STYLE
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)

        ' The piece is always separated by the side hip X at Y 0, with no garment type check.
        dpP0.X = FSideHip.X
        dpP0.Y = 0.0

        Call SeparatePieces(112, dpP0)

    End Sub

    Friend Sub StraightDartedYokePantFront()
        Try
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
            FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
            FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackFrontPantLength(Ss, Inseam)
        ' draw the knee lines
        GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam,
                SsAtKnee, InseamAtKnee)

        ' get the yoke depth
        dYokeWidth = udtSetting.LYokeDepth

        ' find the new location of the center front
        P0.X = CfWaistPt.X
        ' The yoke seam sits dYokeWidth below the waist. P0 becomes the top of the center-front
        ' line and the reference for the label height.
        P0.Y = CfWaistPt.Y - dYokeWidth

        ' locate the new western position of sidewaist parallel to the center front
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25

        ' LocatePtArc gets the side-hip curve and the yoke depth, and its result replaces
        ' FSideWaist. Setting Y to P0.Y then makes the yoke seam horizontal.
        LocatePtArc(FSideWaist, dpP1, FSideHip, dYokeWidth, FSideWaist)

        ' adjust the bias to a lower level
        FSideWaist.Y = P0.Y

        ' Draw the north and the west line of the Yoke
        ' draw the waistline
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y - dYokeWidth
        AddLineBP(dpP0, FSideWaist)

        ' set the global variable for the front yoke length
        gdFYokeLength = LINELENGTH(dpP0, FSideWaist)

        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25

        If FSideHip.Y < FSideWaist.Y + 0.25 Then AddLineBP(FSideWaist, FSideHip) Else AddArcBP(FSideWaist, dpP1, FSideHip)

        FilledRectangleMarking(FSideHip)

        ' LINE TOWARD WEST
        dpP1.X = FSideHip.X
        ' The hip mark extends 1 plus HipShape below the side hip. Example: HipShape 0.5 draws a
        ' 1.5 line.
        dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)

        AddLineBP(FSideHip, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        ' draw the front grainline
        dpP0.X = FSideHip.X + FGrain
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

        LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

        AddLineBP(P0, FMidHip)
        gdFCrotchLength = LINELENGTH(P0, FMidHip) + LegLength

        ' This will be called only when the pant Length is disputed due to the
        ' length of the Crotch length(Inseam.Y - Crotchpoint.y != 0 while
        ' the inseam and SS don't need to move any lower once they are adjusted -22.JUL.2008

        DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam,
                SsAtKnee.Y)

        ' Create RolledCuff - 26.Nov.2006
        If udtStyle.PantsHemline = 5 Then
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)

                    dpP1.X = FCrotchExt - 0.75
                    dpP1.Y = FCrotchPt.Y - FCrotchExt

                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    dpP1.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select


        Else
            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
        End If

        ' The crotch tuck is drawn only for a seated figure, after the crotch curve exists.
        If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(FMidHip, FSideHip)

        If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)
        If udtSetting.SeamAll > 0.0# Then AddSeams(108, colLFront, True)

        ' move the text
        dpP0.X = FSideHip.X / 2
        dpP0.Y = P0.Y - 4
        gsPieceName = "Front"

        DrawStyleText(dpP0, 108)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub StraightDartedYokePantBack()
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
            FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
            FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackBackPantLength(Ss, Inseam)

        ' draw the knee lines
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam,
        SsAtKnee, InseamAtKnee)

        ' get the yoke depth
        dYokeWidth = udtSetting.LYokeDepth

        ' find the new location of the center back
        P0.X = CbWaistPt.X
        ' The back yoke seam is dYokeWidth below the center-back waist, and P0 is reused as the
        ' top of the center-back line and for the label height.
        P0.Y = CbWaistPt.Y - dYokeWidth

        ' locate the new western position of B sidewaist parallel to the center front
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25

        LocatePtArc(BSideWaist, dpP1, BSideHip, dYokeWidth, BSideWaist)

        ' adjust the bias to a lower level
        BSideWaist.Y = P0.Y
        AddLineBP(P0, BSideWaist)
        ' The back yoke length is measured after the side point is forced level with P0.
        gdBYokeLength = LINELENGTH(P0, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25

        If BSideHip.Y < BSideWaist.Y + 0.25 Then AddLineBP(BSideWaist, BSideHip) Else AddArcBP(BSideWaist, dpP1, BSideHip)

        FilledRectangleMarking(BSideHip)

        ' LINE TOWARD WEST
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        AddLineBP(BSideHip, dpP1)

        ' draw the back grainline
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2

        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, P0)
        gdBCrotchLength = LINELENGTH(P0, BMidHip) + LegLength
        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem,
            Ss, Inseam, SsAtKnee.Y)

        If udtStyle.PantsHemline = 5 Then
            Select Case udtStyle.PantLegStyle
                Case 2
                    ' Create Roll cuff
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1)

                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y

                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        If udtSetting.SeamAll > 0.0# Then AddSeams(112, colLBack, True)

        ' move the text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = P0.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        ' The back layer is shifted by this call's FSideHip.X, taken from GetPantDimensions, to
        ' move it clear of the front.
        SeparatePieces(112, dpP0)

        ' Runs last, after the back piece has been moved, with the same yoke depth used for both
        ' pieces.
        PantYokedWaistline(dYokeWidth)

    End Sub

    ' pleat variables
    Friend Sub PleatedSlacksFront()
        Dim P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d

        Try
            'SET LAYER AND COLOR
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
                              BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
                              FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            SlackFrontPantLength(Ss, Inseam)

            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            gdFWaistLength = FWaist

            ' Copy the side hip now. FSideHip is rotated by the pleat spread further down, and the
            ' inseam and side seam drawing needs its unrotated position.
            Dim FCfWaistPt As Point2d
            FCfWaistPt.X = FSideHip.X
            FCfWaistPt.Y = FSideHip.Y

            ' The knee line and gdFKneeWidth are set only when the finished length reaches past
            ' the knee. Otherwise gdFKneeWidth keeps its earlier value.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)

            'draw pleats

            'Fix width of dart
            Dim LegDist As Double
            ' The spread angle comes from the difference between the wanted pleat width and the
            ' dart width already drafted.
            LegDist = LINELENGTH(RDart1, LDart1)

            'original dart points:  RDart1 (or LDart1 to the left of RDart1), DartPt1, 
            'DartPoint is on the same line as DartPt1, but located on the
            'Ss.Y line
            'LDart1 moves...altering the leg length
            'DartPt1 is on the leg, but half-way to SsAtKnee.Y
            DartPoint.X = DartPt1.X
            ' The pivot sits straight below DartPt1 on the Ss.Y line. Only the points passed to
            ' LinePt move; the pivot and everything not rotated stay fixed.
            DartPoint.Y = Ss.Y
            'Rotate dartpt1 right half of dart angle



            DartAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.PleatWidth - LegDist)

            ' Each point turns about DartPoint at its own distance from the pivot, so LegLength
            ' must be measured again before every LinePt call.
            LegLength = LINELENGTH(DartPoint, LDart1)
            LinePt(DartPoint, LDart1, LegLength, DartAngle, LDart1)
            LegLength = LINELENGTH(DartPoint, DartPt1)
            ' The rotated copy goes to P2 so that DartPt1 keeps its place for the right leg of the
            ' pleat.
            LinePt(DartPoint, DartPt1, LegLength, DartAngle, P2)

            ' DartPoint moves to the second pivot here and stays there. With two pleats the side
            ' waist and hip rotations below pivot about DartPt2; with one pleat they pivot about
            ' DartPt1.
            If udtStyle.NumFWaistDarts = 2 Then
                DartPoint.X = DartPt2.X
                DartPoint.Y = Ss.Y
                'Rotate dartpt2 right half of dart angle

                'original dart points:  RDart2 (or LDart2 to the left of RDart2), DartPt2
                'DartPoint is on the same line as DartPt2, but located on the
                'Ss.Y line
                'LDart2 moves...altering the leg length
                'DartPt2 is on the leg, but half-way to SsAtKnee.Y
                LegLength = LINELENGTH(DartPoint, RDart2)
                LinePt(DartPoint, RDart2, LegLength, DartAngle, RDart2)
                LegLength = LINELENGTH(DartPoint, DartPt2)
                LinePt(DartPoint, DartPt2, LegLength, DartAngle, P3)

                'Rotate the left legs beyound dartpt1 left side of waistline so
                'the waistline aligns with the left side of the dart
                'twice the dart angle because of the right dart
                'Rotate dartpt2 2 dart angle
                LegLength = LINELENGTH(DartPoint, LDart2)
                ' LDart2 lies beyond both pleats, so it turns by both spreads.
                LinePt(DartPoint, LDart2, LegLength, DartAngle * 2, LDart2)

                LegLength = LINELENGTH(DartPoint, DartPt2)
                LinePt(DartPoint, DartPt2, LegLength, DartAngle * 2, P5)
            End If


            LegLength = LINELENGTH(DartPoint, FSideWaist)
            ' Each pleat opens the side by one DartAngle, so the side waist turns by the spread
            ' times the pleat count.
            LinePt(DartPoint, FSideWaist, LegLength, DartAngle * udtStyle.NumFWaistDarts, FSideWaist)

            ' P4 is the side curve control point, 0.25 off the side hip. It is rotated from the
            ' unrotated FSideHip, so it must be set before FSideHip is overwritten.
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25

            LegLength = LINELENGTH(DartPoint, dpP0)
            LinePt(DartPoint, dpP0, LegLength, DartAngle * udtStyle.NumFWaistDarts, P4)

            LegLength = LINELENGTH(DartPoint, FSideHip)
            LinePt(DartPoint, FSideHip, LegLength, DartAngle * udtStyle.NumFWaistDarts, FSideHip)
            'draw first front dart and lines
            'CfWaistPt to the dart
            AddLineBP(CfWaistPt, RDart1)
            FCwd = LINELENGTH(CfWaistPt, RDart1)

            'rdart1,ddartpt1 leg
            DrawDartLeg(RDart1, DartPt1)

            'ldart1,dartpt1 leg
            DrawDartLeg(LDart1, P2)

            'connection to second front leg
            P0 = LocateMid1(RDart1, LDart1)
            ' Raising the midpoint by 0.125 gives the pleat fold a small peak above the waist
            ' line.
            P0.Y = P0.Y + 0.125
            AddLineBP(RDart1, P0)
            AddLineBP(LDart1, P0)
            LocateMid(DartPt1, P2, P1)
            DrawDartLeg(P0, P1)

            'draw second front dart
            If udtStyle.NumFWaistDarts = 2 Then
                'rdart2,dartpt2 leg
                DrawDartLeg(RDart2, P3)

                'ldart2,dartpt2 leg
                DrawDartLeg(LDart2, P5)

                'connection to second front leg
                LocateMid(RDart2, LDart2, P0)
                P0.Y = P0.Y + 0.125
                AddLineBP(RDart2, P0)
                AddLineBP(LDart2, P0)
                LocateMid(P3, P5, P1)
                DrawDartLeg(P0, P1)

                ' Waist segment between the two pleats.
                AddLineBP(LDart1, RDart2)
            End If

            ' The waist runs to the side from the left leg of the outermost pleat.
            If udtStyle.NumFWaistDarts = 2 Then
                AddLineBP(LDart2, FSideWaist)
            Else
                AddLineBP(LDart1, FSideWaist)
            End If

            AddArcBP(FSideWaist, P4, FSideHip)
            'OUTER LEG SEAM
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)
            'INSEAM TO CREASE (LOWER INSEAM SS)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ' Code 9 is the cut-on fly (see CutOnFlyFront below). The centre front is then drawn
            ' as markings rather than a cut line.
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            ' Front crotch length is the straight centre front run plus the crotch curve arc, e.g.
            ' 7.5 + 4.25 = 11.75.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            DrawPleatedPantsFrontSSInseam(FCfWaistPt, FSideHip, FSideWaist, FCrotchExt, FCrotchPt,
                      FGrain, FHem, Ss, Inseam)
            If udtStyleText.PantsHemline = "Cuffs" Then

                ' Only leg styles 2, 1 and 4 get a cuff. Any other style with cuffs selected gets
                ' neither a cuff nor a hemline.
                Select Case udtStyle.PantLegStyle
                    Case 2  'Skinny Slack
                        dpP0.X = FSideHip.X 'waist band height
                        dpP0.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4 'Straight Slack
                        dpP0.X = FSideHip.X + FGrain - (FHem * 0.5) + udtSetting.KneeCir 'waist band height
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        dpP1.X = FSideHip.X + FGrain + (FHem * 0.5) - udtSetting.KneeCir 'waist band height
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select


            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            ' Seam allowances are added only when SeamAll is above zero; zero or a negative value
            ' leaves the piece without them.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' The label sits at half the side hip X, e.g. FSideHip.X = 10 gives X = 5.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
        Catch exp As Exception
            ' Errors are reported under this method's name. The piece is left as far as it got,
            ' and no drawing step after the failure runs.
            Dim Source As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, exp)
        End Try


    End Sub

    Friend Sub PrincessSeamPantFront()
        'Define error handler.

        Try


            'Calculate Ss and Inseam from fullness to waist line.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

            'Adjust waist for trouser style.
            If udtStyle.LWaist = 3 Then
                RDart1.X = DartPt1.X
                LDart1.X = DartPt1.X
                CfWaistPt.X = 0
                FSideWaist.X = FSideHip.X
            End If

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            ' Layer 108 is the Front piece. The vertical line from DartPt1 down to Ss.Y is the
            ' princess seam, drawn again on layer 109 so each piece owns its edge.
            AddLineBP(CfWaistPt, RDart1)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt) : LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt) 'add arc
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            'Only draw this kneeline if seat is higher than knee depth.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                ' The knee line splits at DartPt1.X. The Front part is measured here and the Side
                ' Front part is added below, so gdFKneeWidth is the total.
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(InseamAtKnee, dpP0)
                gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)
            End If

            ' The two grainlines are 4 apart, one per piece, e.g. FGrain 6 puts them 8 and 4 from
            ' the side hip.
            dpP0.X = FSideHip.X + (FGrain + 2)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = FSideHip.X + (FGrain + 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            If udtMeas.SeatedFigure Then
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y

                DrawDartCenter(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)

            End If

            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddLineBP(LDart1, FSideWaist)

            LegLength = LINELENGTH(CfWaistPt, RDart1)
            ' The waist length leaves out the dart intake between RDart1 and LDart1.
            gdFWaistLength = LegLength + LINELENGTH(LDart1, FSideWaist)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Select Case udtStyle.LWaist
                Case 3
                    Select Case udtStyle.LClosure
                        Case 21
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            'Only draw kneeline if pants length is longer than SEAT height.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP1.X = DartPt1.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP1, SsAtKnee)
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1)
            End If

            dpP0.X = FSideHip.X + (FGrain - 2)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = FSideHip.X + (FGrain - 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1) 'Draws grain line.

            'Draw the Split Princess seam whether its Inseam Front, Center Front or Cover Front.
            DrawPrincessPantsFrontSSInseam(DartPt1, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            'Draw hemline.
            Select Case udtStyle.PantLegStyle
                ' Other leg styles get no princess hemline.
                Case Is = 1, 2, 5 'Straight Leg or Rolled Cuff.
                    DrawPrincessPantsFrontHemline(DartPt1, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
            End Select


            dpP0.X = FSideHip.X + (FGrain + 0.5)
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Side Front"
            DrawText(dpP0, 109)

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(DartPt1, FSideHip)      'Crotch tuck for seated figure.
            End If

            If udtMeas.SeatedFigure Then
                DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)      'Dart for seated figure.
            End If


            If udtStyle.LClosure = 21 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            ' Each layer gets its own seam allowance.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(109, colLSFront, True)
            End If


            If giGarmentType = 5 Then
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -CfWaistPt.Y
                End Select

                SeparatePieces(108, dpP0)
                ' gdSloperYOffset records the CF waist height used for this offset.
                gdSloperYOffset = CfWaistPt.Y
            End If

            If giGarmentType = 5 Then
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = -3
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.X = -3
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = -3
                        dpP0.Y = -CfWaistPt.Y
                End Select
            Else
                ' Outside garment type 5, the Front layer is not separated and only the Side Front
                ' moves 3 left.
                dpP0.X = -3
                dpP0.Y = 0
            End If

            SeparatePieces(109, dpP0)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub PrincessSeamPantBack()
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        SlackBackPantLength(Ss, Inseam)
        ' The knee line is worked out from the side waist before the LWaist 3/4 and wild-cut
        ' changes below alter it.
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)
        ' Waist styles 3 and 4 collapse the back dart to zero width at the waist, because both
        ' legs take DartPt1.X. They also straighten the side waist onto the hip line.
        If udtStyle.LWaist = 3 Or udtStyle.LWaist = 4 Then
            RDart1.X = DartPt1.X
            LDart1.X = DartPt1.X
            CbWaistPt.X = -gdBodyWidth
            BSideWaist.X = BSideHip.X
        End If
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        If udtStyle.WildCut = True Then
            ' dAngle is set only here and is reused for the side back rotation further down, which
            ' runs under the same WildCut test.
            dAngle = DEG2RAD(gdWildCutAngle)
            LegLength = LINELENGTH(BSideHip, CbWaistPt)
            ' Each point turns about BSideHip by -dAngle and keeps its distance from it. CbWaistPt
            ' is rotated before the crotch line and waist length below are measured from it.
            LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)
            LegLength = LINELENGTH(BSideHip, LDart1)
            LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)
            LegLength = LINELENGTH(BSideHip, DartPt1)
            LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddLineBP(CbWaistPt, LDart1)
        Else
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddLineBP(CbWaistPt, LDart1)
        End If
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)
        ' The knee line is drawn only when the finished length reaches past the knee. gdBKneeWidth
        ' is started here and completed by the side back part under the same test.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP1.X = DartPt1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(InseamAtKnee, dpP1)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
        End If
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        ' LegLength still holds the crotch arc length, so the back crotch length is the straight
        ' centre back plus the curve.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        ' The back grainline sits BGrain + 2 in from the side hip, and the side back one sits
        ' BGrain - 2 in. This puts one grainline on each panel, 4 apart.
        dpP0.X = BSideHip.X - (BGrain + 2.0#)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BGrain + 2.0#)
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        If udtStyle.WildCut = True Then
            LegLength = LINELENGTH(BSideHip, RDart1)
            LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)
            LegLength = LINELENGTH(BSideHip, BSideWaist)
            LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)
            AddLineBP(RDart1, BSideWaist)
            ' The waist length adds only the two panel waist edges and leaves out the dart intake.
            ' For example, 5 from centre back to the left leg plus 4 from the right leg to the
            ' side gives 9.
            gdBWaistLength = LINELENGTH(CbWaistPt, LDart1)
            gdBWaistLength += LINELENGTH(RDart1, BSideWaist)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        Else
            AddLineBP(RDart1, BSideWaist)
            gdBWaistLength = LINELENGTH(CbWaistPt, LDart1)
            gdBWaistLength += LINELENGTH(RDart1, BSideWaist)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            dpP1.X = BSideHip.X
            ' This point sits 0.25 above the hip and gives the three-point arc a middle point, so
            ' the side seam curves from hip to waist.
            dpP1.Y = BSideHip.Y + 0.25
            Select Case udtStyle.LWaist
                Case 3, 4
                    Select Case udtStyle.LClosure
                        Case 21
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    AddArcBP(BSideHip, dpP1, BSideWaist)
            End Select
        End If
        FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        ' This is the hip mark at the side seam, running down 1 plus HipShape.
        dpP1.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP0.X = DartPt1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(dpP0, SsAtKnee)
            gdBKneeWidth += LINELENGTH(dpP0, SsAtKnee)
        End If

        dpP0.X = BSideHip.X - (BGrain - 2.0#)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BGrain - 2.0#)
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)
        If udtStyle.LClosure = 21 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        DrawPrincessPantsBackSSInseam(DartPt1, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                DrawPrincessPantsBackHemline(DartPt1, Ss, Inseam, BSideHip)
        End Select
        If udtMeas.SeatedFigure = True Then DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
        ' Seam allowances are added per layer, so all lines of that layer must already be drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)
        dpP0.X = -(gdBodyWidth - 1.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        ' DrawText reads gsPieceName, so the name must be set before each call.
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        dpP0.X = -(gdBodyWidth - 4.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Side Back"
        DrawText(dpP0, 113)
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = FSideHip.X - 3.0#
                        dpP0.Y = -(CfWaistPt.Y + 3.0#)
                    Case 2
                        dpP0.X = FSideHip.X - 3.0#
                        dpP0.Y = -(CfWaistPt.Y + 7.0#)
                    Case Else
                        dpP0.X = FSideHip.X - 3.0#
                        dpP0.Y = -CfWaistPt.Y
                End Select
                SeparatePieces(112, dpP0)
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = FSideHip.X
                        dpP0.Y = -(CfWaistPt.Y + 3.0#)
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = -(CfWaistPt.Y + 7.0#)
                    Case Else
                        dpP0.X = FSideHip.X
                        dpP0.Y = -CfWaistPt.Y
                End Select
                SeparatePieces(113, dpP0)
            Case Else
                dpP0.X = FSideHip.X - 3.0#
                dpP0.Y = 0.0#
                ' The back panel is moved 3 further than the side back so the two panels don't
                ' overlap.
                SeparatePieces(112, dpP0)
                dpP0.X = FSideHip.X
                dpP0.Y = 0.0#
                SeparatePieces(113, dpP0)
        End Select
    End Sub

    Friend Sub BoxPleatSlacks()
        Try
            Dim dPStraps As Double
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee) ' changed to give knee line point values
            ' Dart points are found before the side is widened. The leg-side dart edge and point
            ' are then copied a further dPStraps over.
            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
            'POSITION PLEATS AWAY FROM CF
            dPStraps = udtSetting.PleatWidth * 2
            ' Only the side points move. The inseam stays put, so all the pleat fabric is added
            ' between pleat and side seam.
            FSideWaist.X = FSideWaist.X - dPStraps
            FSideHip.X = FSideHip.X - dPStraps
            Ss.X = Ss.X - dPStraps
            AddLineBP(CfWaistPt, RDart1)
            ' LegLength temporarily holds the CF-to-pleat waist length.
            LegLength = LINELENGTH(CfWaistPt, RDart1)
            AddLineBP(RDart1, DartPt1)
            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            DrawMarkings(DartPt1, dpP1)
            'locate leg side of pleat
            dpP0.X = DartPt1.X - dPStraps
            dpP0.Y = DartPt1.Y
            dpP1.X = LDart1.X - dPStraps
            dpP1.Y = LDart1.Y
            AddLineBP(dpP0, dpP1)
            'locate waist side of pleat
            dpP0.X = DartPt1.X - dPStraps
            dpP0.Y = DartPt1.Y
            dpP1.X = DartPt1.X - dPStraps
            dpP1.Y = Ss.Y
            DrawMarkings(dpP0, dpP1)
            'draw center of pleat
            dpP0.X = DartPt1.X - dPStraps / 2
            dpP0.Y = DartPt1.Y
            dpP1.X = DartPt1.X - dPStraps / 2
            dpP1.Y = Ss.Y
            ' The pleat center sits one pleat width from the dart point.
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = DartPt1.X - dPStraps
            dpP0.Y = DartPt1.Y
            AddLineBP(dpP0, DartPt1)
            dpP0.X = LDart1.X - dPStraps
            dpP0.Y = LDart1.Y
            AddLineBP(dpP0, FSideWaist)
            ' The waist length leaves out the pleat opening. CF to pleat 3 plus pleat to side 4
            ' stores 7.
            gdFWaistLength = LegLength + LINELENGTH(dpP0, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' The side curves through a point 0.25 above the side hip.
            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                'draw knee line adjustment
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            'draw grain line
            dpP0.X = CfWaistPt.X - 1
            dpP0.Y = FSideHip.Y
            dpP1.X = CfWaistPt.X - 1
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            ' LegLength now holds the crotch curve length, added to the straight CF for the stored
            ' crotch length.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure 'draw cf unless style is cut on fly
                Case 9 'cut on fly
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            If udtStyle.LClosure = 21 Then 'side button closure
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            ' Cut-on-fly pieces only mark CF and add the fly extension after the hemline is drawn.
            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the front with pleats shifted toward the side by +dPStraps. It has no error
    ''' handler, so failures reach the caller.
    ''' </summary>
    Friend Sub BoxPleatSlacksBack()
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        Dim dPStraps As Double
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee) ' changed to give knee line point values
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)
        'POSITION PLEATS AWAY FROM CB
        dPStraps = udtSetting.PleatWidth * 2
        BSideWaist.X = BSideWaist.X + dPStraps
        BSideHip.X = BSideHip.X + dPStraps
        Ss.X = Ss.X + dPStraps
        ' Unlike the front, the back pleat point is reset to the set back dart length below CB
        ' waist.
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        AddLineBP(CbWaistPt, LDart1)
        LegLength = LINELENGTH(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        'draw to waist side of pleat
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        DrawMarkings(DartPt1, dpP1)
        dpP0.X = DartPt1.X + dPStraps
        dpP0.Y = DartPt1.Y
        dpP1.X = RDart1.X + dPStraps
        dpP1.Y = RDart1.Y
        AddLineBP(dpP0, dpP1)
        'draw to knee side of pleat
        dpP0.X = DartPt1.X + dPStraps
        dpP0.Y = DartPt1.Y
        dpP1.X = DartPt1.X + dPStraps
        dpP1.Y = Ss.Y
        DrawMarkings(dpP0, dpP1)
        'draw center of pleat
        dpP0.X = DartPt1.X + dPStraps / 2
        dpP0.Y = DartPt1.Y
        dpP1.X = DartPt1.X + dPStraps / 2
        dpP1.Y = Ss.Y
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = DartPt1.X + dPStraps
        dpP0.Y = DartPt1.Y
        AddLineBP(dpP0, DartPt1)
        dpP0.X = RDart1.X + dPStraps
        dpP0.Y = RDart1.Y
        AddLineBP(dpP0, BSideWaist)
        ' As on the front, the pleat opening is not counted in the waist length.
        gdBWaistLength = LegLength + LINELENGTH(dpP0, BSideWaist)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)
        FilledRectangleMarking(BSideHip)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        'draw grain line
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = BSideHip.Y
        dpP1.X = CbWaistPt.X + 1
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'draw knee line adjustment
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtStyle.LClosure = 21 Then 'side button closure
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        ' Uses the front side hip as just recomputed, not the back one.
        dpP0.X = FSideHip.X - 6
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub

    Friend Sub YokeJeans()

        ' Failures are reported through GeneralError with this method's name. PullOnPantsBack and
        ' YokeJeansBack have no handler, so their errors reach the caller.
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Calculate Ss and Inseam from fullness to waist line.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            dpP1.X = FSideHip.X
            ' The point 0.25 above the side hip is the arc's middle point, which gives the side
            ' waist-to-hip curve.
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            AddLineBP(FSideWaist, CfWaistPt)
            gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            'Only draw knee line if seat is higher than knee depth.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt) : LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt) 'add arc
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'Draw hemline.
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            Select Case udtStyle.PantsHemline
                Case 5
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            dpP1.X = FCrotchExt - 0.75
                            dpP1.Y = FCrotchPt.Y - FCrotchExt
                            RolledCuff(dpP0, Ss, dpP1, Inseam)

                        Case 1, 4 'Straight legged.
                            dpP0.X = FSideHip.X + FGrain + (FHem / 2) + udtSetting.KneeCir
                            dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            dpP1.X = FSideHip.X + FGrain - (FHem / 2) + udtSetting.KneeCir
                            dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                    End Select
                Case Else
                    DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            End Select

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try

    End Sub

    Friend Sub YokeJeansBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        SlackBackPantLength(Ss, Inseam)

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        ' YokeSideWaist lies 1.5 along the side arc from the waist.
        LocatePtArc(BSideWaist, dpP1, BSideHip, 1.5, YokeSideWaist)

        LegLength = LINELENGTH(CbWaistPt, BMidHip)
        ' BackYokePt is one third down the CB line, e.g. 3 for a 9 line.
        Locate(CbWaistPt, BMidHip, LegLength / 3, BackYokePt)

        ' Only the hip-to-yoke part of the side curve goes on this piece; the part above belongs
        ' to the yoke.
        AddArcBP(BSideHip, dpP1, YokeSideWaist)
        AddLineBP(BackYokePt, YokeSideWaist)
        gdYokeLength = LINELENGTH(BackYokePt, YokeSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        FilledRectangleMarking(BSideHip)

        'Draw grainline.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)
        '*****************************************************************************

        'Only draw knee line if pants length is longer than Knee height.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt) : LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, BackYokePt)
        ' The seam above stops at BackYokePt, but the crotch length is still measured from
        ' CbWaistPt. It therefore holds the full back crotch length, including the part cut on the
        ' yoke.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        Select Case udtStyle.PantsHemline
            Case 5
                Select Case udtStyle.PantLegStyle
                    Case 2 'Rolled cuff.
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = BCrotchPt.X
                        dpP1.Y = BCrotchPt.Y
                        RolledCuff(dpP0, Ss, dpP1, Inseam)

                    Case 1, 4 'Straight legged.
                        dpP0.X = BSideHip.X - BGrain + (BHem / 2) - udtSetting.KneeCir
                        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = BSideHip.X - BGrain - (BHem / 2) + udtSetting.KneeCir
                        dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Case Else
                DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If
        '
        '*****************************************************************************************
        'Write text.
        '*****************************************************************************************
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 7

        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

        ' JeansYoke must run here, after this piece is drawn. It reads BackYokePt, YokeSideWaist
        ' and gdYokeLength, which only this sub sets, and its own GetPantDimensions call does not
        ' reset them.
        JeansYoke()

    End Sub

    ''' <summary>
    ''' Hip-hugger front: no pleats or darts. The waist is a straight line from side waist to centre
    ''' front, so gdFWaistLength is that line's length.
    ''' </summary>
    Friend Sub HipHuggers()
        Try
            'SET LAYER AND COLOR
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
              BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
              FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            SlackFrontPantLength(Ss, Inseam)

            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' The side curve from waist to hip bows through a point 0.25 above the side hip.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            AddLineBP(FSideWaist, CfWaistPt)
            gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            ' Code 21 is the side button closure.
            If udtStyle.LClosure = 21 Then  'Side Button Closure
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt,
                      FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
            If udtStyle.PantsHemline = 5 Then   'Cuffs
                Select Case udtStyle.PantLegStyle
                    Case 2  'Skinny Slack
                        dpP0.X = FSideHip.X 'waist band height
                        dpP0.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4 'Straight Slack
                        dpP0.X = FSideHip.X + FGrain - (FHem * 0.5) + udtSetting.KneeCir 'waist band height
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        dpP1.X = FSideHip.X + FGrain + (FHem * 0.5) - udtSetting.KneeCir 'waist band height
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select

            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If
            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 5
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
        Catch exp As Exception
            Dim Source As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Back piece for hip-huggers. Unlike the front subs there is no Try block here, so an
    ''' exception goes to the caller.
    ''' </summary>
    Friend Sub HipHuggersBack()
        'SET LAYER AND COLOR
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
  BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
  FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25

        AddArcBP(BSideWaist, dpP1, BSideHip)
        AddLineBP(BSideWaist, CbWaistPt)
        gdBWaistLength = LINELENGTH(BSideWaist, CbWaistPt)

        FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        ' The back is drafted toward negative X, so its grainline lies BGrain to the left of the
        ' side hip.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)


        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtStyle.LClosure = 21 Then  'Side Button Closure
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt,
                  BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        If udtStyle.PantsHemline = 5 Then   'Cuffs
            Select Case udtStyle.PantLegStyle
                Case 2  'Skinny Slack
                    dpP0.X = BSideHip.X 'waist band height
                    dpP0.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)

                    RolledCuff(dpP0, Ss, BCrotchPt, Inseam)
                Case 1, 4 'Straight Slack
                    ' The two cuff points sit on either side of the grainline. With BSideHip.X =
                    ' 0, BGrain = 5, BHem = 8 and KneeCir = 1, dpP0.X = -2 and dpP1.X = -8, each 3
                    ' from the grainline at -5.
                    dpP0.X = BSideHip.X - BGrain + (BHem * 0.5) - udtSetting.KneeCir 'waist band height
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    dpP1.X = BSideHip.X - BGrain - (BHem * 0.5) + udtSetting.KneeCir 'waist band height
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select

        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        ' FSideHip here is the front side hip field, not a back point.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub

	''' <summary>
	''' Any exception is reported with this method's name. Lines already added to layer 108 stay
	''' drawn.
	''' </summary>
	Friend Sub ContourPantFront()

		Try
			'Front
			'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gActiveCAD.SetLayer((- 1), 108)
			'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gActiveCAD.SetColor((- 1), colLFront)
			
			Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			Call SlackFrontPantLength(Ss, Inseam)
			
			Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.NumFWaistDarts. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case udtStyle.NumFWaistDarts
				' Dart counts other than 0 to 3 draw no front waist. gdFWaistLength is set
				' directly only when there are no darts.
				Case 0
					'Draw the line for the fullness
					Call AddLineBP(CfWaistPt, FSideWaist)
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
					
				Case 1
					'Draw one dart
					Call DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
					
				Case 2
					'Draw two darts
					Call DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
					
				Case 3
					'Draw Three darts
					Call DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
					
			End Select
			
			' The side curve bows through a point 0.25 above the hip.
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Call AddArcBP(FSideWaist, dpP1, FSideHip)
			
			Call FilledRectangleMarking(FSideHip)
			'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.HipShape. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			Call AddLineBP(FSideHip, dpP1)
			
			If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
				Call DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			'Grain line
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
			Call DrawGrainline(dpP0, dpP1)
			
			
			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LClosure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case udtStyle.LClosure
				Case 9 '1 Finished Fly for Pants
					
					Call DrawMarkings(CfWaistPt, FMidHip)
					
				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)
					
			End Select
			
			' Crotch length is the straight center front plus the curve, held in LegLength.
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.HipShape. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			' The knee corners sit FHem / 2 + KneeCir either side of the grain line. With
			' FSideHip.X 10, FGrain 3, FHem 9 and KneeCir 0.5, the side is at X 8 and the inseam
			' at X 18, so the knee is 10 wide.
			dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
			dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			Call AddLineBP(dpP0, dpP1)
			
			dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
			dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			
			' Half of PantFlare, turned into an angle at the knee point, swings the hem end about
			' dpP0. LegLength keeps the knee-to-hem distance unchanged.
			dAngle = INCHtoRAD(Ss, dpP0, CDbl(udtSetting.PantFlare / 2))
			
			LegLength = LINELENGTH(Ss, dpP0)
			
			' Ss is overwritten with the flared point, and the hem arc below starts from it. The
			' inseam further down turns by +dAngle, the opposite sign.
			Call LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
			Call AddLineBP(dpP0, Ss)
			
			
			' FCrotchExt supplies only the X. The arc to the knee bows 0.25 above knee height.
			dpP0.X = FCrotchExt
			dpP0.Y = FCrotchPt.Y
			dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
			dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
			dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
			dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			Call AddArcBP(dpP0, dpP1, dpP2)
			
			dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
			dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			dAngle = INCHtoRAD(Inseam, dpP1, CDbl(udtSetting.PantFlare / 2))
			
			LegLength = LINELENGTH(Inseam, dpP1)
			Call LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
			Call AddLineBP(Inseam, dpP1)
			
			' The hem curves through a point 1 in from the inseam and 0.5 up.
			dpP1.X = Inseam.X - 1
			dpP1.Y = Inseam.Y + 0.5
			Call AddArcBP(Ss, dpP1, Inseam)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtMeas.SeatedFigure Then
				Call DrawPantsCrotchTuck(FMidHip, FSideHip)
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtMeas.SeatedFigure Then
				Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LClosure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtStyle.LClosure = 9 Then
				Call CutOnFlyFront(CfWaistPt, FMidHip)
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True)
			End If
			
			' The label sits halfway to the side hip, 1 below the front dart length.
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 108)
		Catch excep As Exception
			Dim fname As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(fname, excep)
		End Try
	End Sub

	''' <summary>
	''' There is no error handler here, so exceptions reach the caller with the layers partly drawn.
	''' </summary>
	Friend Sub ContourPantBack()

		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		Call SlackBackPantLength(Ss, Inseam)
		
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
		
		' This replaces the BDart value set by GetPantDimensions.
		BDart = 0.5
		Dim P11 As modStructures.Point2d
		P11.X = BSideHip.X - BGrain
		P11.Y = BCrotchPt.Y
		
		'Back
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 112)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLBack)
		dpP1.X = BSideHip.X
		dpP1.Y = BSideWaist.Y
		
		LegLength = LINELENGTH(CbWaistPt, dpP1)
		' BSideWaist is replaced here. The extra 0.5 over BWaist matches the gap left between P2
		' and P1.
		Call Locate(CbWaistPt, dpP1, BWaist + 0.5, BSideWaist)
		
		P0.X = BSideHip.X - BGrain
		P0.Y = BSideHip.Y + 1
		P1.X = BSideHip.X - BGrain
		P1.Y = Ss.Y
		
		' Int1 is where the waist meets the vertical at the grain X. It is the top of the seam
		' between Back and Side Back.
		Call FindInt(CbWaistPt, dpP1, P0, P1, Int1)
		
		' P1 belongs to the side back and P2 to the back, each 0.25 from Int1 along the waist, so
		' the back waist leaves a 0.5 gap between the pieces.
		Call Locate(Int1, CbWaistPt, -0.25, P1)
		Call Locate(Int1, CbWaistPt, 0.25, P2)
		
		' Both panel edges run from their waist points to Int1.X, 1 above hip level.
		dpP0.X = Int1.X
		dpP0.Y = BSideHip.Y + 1
		
		Call AddLineBP(P2, dpP0)
		
		Call AddLineBP(CbWaistPt, P2)
		' The back piece's waist length comes first, and the side back adds its own below. The 0.5
		' gap is not counted.
		gdBWaistLength = LINELENGTH(CbWaistPt, P2)
		
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		
		Call AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		
		' Below the hip the back piece edge bows 0.5 toward the crotch at crotch level. The side
		' back mirrors this with +0.5.
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = P11.X - 0.5
		dpP1.Y = P11.Y
		dpP2.X = BSideHip.X - BGrain
		dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddArcBP(dpP0, dpP1, dpP2)
		
		' The inseam rises from the crotch to the knee corner, bowing 0.25 above knee height.
		dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
		dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
		dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
		dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddArcBP(BCrotchPt, dpP1, dpP2)
		
		'Called angle procedure
		dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		
		dAngle = INCHtoRAD(dpP0, Inseam, CDbl(udtSetting.PantFlare / 2))
		
		LegLength = LINELENGTH(dpP0, Inseam)
		' Inseam is overwritten with the flared point. The hem arc below ends there.
		Call LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
		Call AddLineBP(dpP0, Inseam)
		
		' Unlike the princess style, this knee line is drawn whatever the finished length. Back
		' and side back widths are summed into gdBKneeWidth.
		dpP1.X = Int1.X
		dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call DrawKneeline(InseamAtKnee, dpP1)
		gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y - 1.5
		LegLength = LINELENGTH(dpP0, dpP1)
		' This reuses dAngle from the inseam step, so it must stay after that step. The side back
		' below reuses the side-seam angle instead.
		Call LinePt(dpP0, dpP1, LegLength, dAngle, P0)
		Call AddLineBP(dpP0, P0)
		dpP1.X = BSideHip.X - BGrain - 1
		dpP1.Y = P0.Y
		
		Call AddArcBP(P0, dpP1, Inseam)
		
		dpP0.X = BSideHip.X - BGrain - 1.5
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = BSideHip.X - BGrain - 1.5
		dpP1.Y = Ss.Y + 2
		Call DrawGrainline(dpP0, dpP1)
		
		'Side Back
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 113)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLSBack)
		
		Call AddLineBP(P1, BSideWaist)
		
		gdBWaistLength = gdBWaistLength + LINELENGTH(P1, BSideWaist)
		
		dpP0.X = Int1.X
		dpP0.Y = BSideHip.Y + 1
		Call AddLineBP(P1, dpP0)
		
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y + 0.25
		Call AddArcBP(BSideHip, dpP1, BSideWaist)
		
		Call FilledRectangleMarking(BSideHip)
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.HipShape. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		Call AddLineBP(BSideHip, dpP1)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = P11.X + 0.5
		dpP1.Y = P11.Y
		dpP2.X = BSideHip.X - BGrain
		dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddArcBP(dpP0, dpP1, dpP2)
		
		dpP0.X = Int1.X
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call DrawKneeline(dpP0, SsAtKnee)
		gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)
		
		dpP0.X = BSideHip.X
		dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
		dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddLineBP(dpP0, dpP1)
		
		dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		
		' This overwrites the inseam angle. The side back panel seam below depends on this value.
		dAngle = INCHtoRAD(dpP0, Ss, CDbl(udtSetting.PantFlare / 2))
		
		LegLength = LINELENGTH(dpP0, Ss)
		Call LinePt(dpP0, Ss, LegLength, dAngle, Ss)
		Call AddLineBP(dpP0, Ss)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y - 1.5
		LegLength = LINELENGTH(dpP0, dpP1)
		Call LinePt(dpP0, dpP1, LegLength, -dAngle, P0)
		
		Call AddLineBP(dpP0, P0)
		dpP1.X = BSideHip.X - BGrain + 1
		dpP1.Y = P0.Y
		Call AddArcBP(Ss, dpP1, P0)
		
		dpP0.X = BSideHip.X - BGrain + 2
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = BSideHip.X - BGrain + 2
		dpP1.Y = Ss.Y + 2
		Call DrawGrainline(dpP0, dpP1)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtMeas.SeatedFigure Then
			Call DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(112, colLBack, True)
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(113, colLSBack, True)
		End If
		
		' The labels here are 4 apart and 2 below the waist.
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = CbWaistPt.Y - 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 112)
		
		dpP0.X = -(gdBodyWidth - 5)
		dpP0.Y = CbWaistPt.Y - 2
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 113)
		
		' Separate garments move the back 6 left of the front side hip here, compared with 3 for
		' the princess style.
		dpP0.X = FSideHip.X - 6
		dpP0.Y = 0
		Call SeparatePieces(112, dpP0)
		
		dpP0.X = FSideHip.X
		dpP0.Y = 0
		Call SeparatePieces(113, dpP0)
		
	End Sub

    Friend Sub PegTopPantFront()
        Try
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
            FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
            FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackFrontPantLength(Ss, Inseam)

        ' draw the knee lines
        GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' Same Y as both pivot points. Example: side waist Y 0, KneeDepth 22, SsDrop 0.5 gives
        ' -21.5.
        Dim dKneeDepth As Double = (FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)


        gdFWaistLength = FWaist

        ' locate the inseam pivot point
        INPivotPt.X = FSideHip.X + FGrain + FHem / 2 +
                    udtSetting.KneeCir
        INPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' locate the ss pivot point
        SsPivotPt.X = FSideHip.X + FGrain - FHem / 2 -
                udtSetting.KneeCir
        SsPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' locate the center front guideline
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0
        dpP1.Y = FCrotchPt.Y
        ' P0 sits a quarter inch inside the crotch extension on the crotch line. FindInt gets that
        ' line and the vertical center-front guide at X = 0, and its result CrotchInt is used for
        ' the midpoints below.
        P0.X = FCrotchExt - 0.25
        P0.Y = FCrotchPt.Y
        FindInt(dpP0, dpP1, FCrotchPt, P0, CrotchInt)

        ' locate the midhip
        LocateMid(dpP1, CrotchInt, FMidHip)

        ' locate the midcrotch
        LocateMid(FCrotchPt, CrotchInt, MidCrotch)
        ' Only FMidHip is shifted, after both midpoints are found, so MidCrotch is not affected.
        ' Example: HipDepth 9 moves it 3 in +Y.
        FMidHip.Y = FMidHip.Y + udtSetting.HipDepth / 3

        ' locate the side seam pivot angle between the
        ' gl at the side hip and a point 2" below the SS
        dpP0.X = FSideHip.X + FGrain
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = Ss.Y + 2
        ' The same two grainline points are drawn at the end of the Sub. The front turns the side
        ' seam by +dAngle and the waist, inseam and crotch by -dAngle. The back uses the opposite
        ' signs, so the two pieces pivot as mirror images.
        dAngle = INCHtoRAD(dpP1, dpP0, 4)

        ' pivot out the side seam using
        ' the inseam pivot point
        LegLength = LINELENGTH(SsPivotPt, FSideWaist)
        ' LinePt is given the pivot-to-point distance just measured, so the point turns about
        ' SsPivotPt without changing its distance. The result overwrites FSideWaist in place.
        LinePt(SsPivotPt, FSideWaist, LegLength, dAngle, FSideWaist)

        ' pivot out the waistline using
        ' the SS pivot point
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        LegLength = LINELENGTH(INPivotPt, dpP0)
        LinePt(INPivotPt, dpP0, LegLength, -dAngle, CfWaistPt)

        ' draw the waistline
        dpP0.X = CfWaistPt.X - 0.25
        dpP0.Y = CfWaistPt.Y + 0.05
        AddArcBP(CfWaistPt, dpP0, FSideWaist)

        ' pivot out the inseam, using the ss
        ' pivot point - midhip is staying on the line
        LegLength = LINELENGTH(INPivotPt, FMidHip)
        LinePt(INPivotPt, FMidHip, LegLength, -dAngle, FMidHip)

        Select Case udtStyle.LClosure
            Case 9 : DrawMarkings(CfWaistPt, FMidHip)
            Case Else
              AddLineBP(CfWaistPt, FMidHip)
        End Select

        LegLength = LINELENGTH(P0, FMidHip)
        dpP0.X = FCrotchExt
        dpP0.Y = FCrotchPt.Y
        LegLength = LINELENGTH(INPivotPt, dpP0)
        LinePt(INPivotPt, dpP0, LegLength, -dAngle, P0)
        ' P1 = 1/4" away from center front
        P1.X = P0.X - 0.25
        P1.Y = P0.Y + 0.1
        AddArcBP(FMidHip, P1, P0)

        ' LegLength still holds the INPivotPt distance set just above when the arc length is
        ' added.
        gdFCrotchLength = LENGTHOFARC(FMidHip, P1, P0) + LegLength

        dpP1.X = InseamAtKnee.X
        ' The curve's control point sits a quarter inch above the knee level.
        dpP1.Y = dKneeDepth + 0.25
        AddArcBP(P0, dpP1, InseamAtKnee)

        DrawKneeline(InseamAtKnee, SsAtKnee)
        ' Knee width is stored for later use and measured between the same two points as the knee
        ' line.
        gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)

        AddLineBP(FSideWaist, SsAtKnee)
        AddLineBP(SsAtKnee, Ss)
        AddLineBP(Inseam, InseamAtKnee)

        ' draw the front grainline
        dpP0.X = FSideHip.X + FGrain
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' front hemline
        DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

        If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)
        ' Seams are added after every outline, including the cut-on fly, so they follow the
        ' finished piece. The layer number must match the SetLayer call at the top.
        If udtSetting.SeamAll > 0.0# Then AddSeams(108, colLFront, True)

        ' move the text
        dpP0.X = FSideHip.X / 2
        dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)

        gsPieceName = "Front"
        DrawStyleText(dpP0, 108)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub PegTopPantBack()
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
            FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
            FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackBackPantLength(Ss, Inseam)

        ' draw the knee lines
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam,
        SsAtKnee, InseamAtKnee)

        gdBWaistLength = BWaist

        ' locate the inseam pivot point
        INPivotPt.X = BSideHip.X - BGrain - BHem / 2 +
                udtSetting.KneeCir
        INPivotPt.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' locate the ss pivot point
        SsPivotPt.X = BSideHip.X - BGrain + BHem / 2 -
                udtSetting.KneeCir
        SsPivotPt.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' locate the center back guideline
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = CbWaistPt.X
        dpP2.Y = BSideHip.Y
        P0.X = CbWaistPt.X
        P0.Y = BSideHip.Y - 0.25
        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)

        ' locate the midcrotch
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)

        ' locate the midhip
        LocateMid(dpP2, CrotchInt, BMidHip)
        ' MidCrotch moves by a third of the horizontal gap from CrotchInt to BCrotchPt. Example:
        ' BCrotchPt.X -20 and CrotchInt.X -17 give a shift of -1.
        MidCrotch.X = MidCrotch.X + (BCrotchPt.X - CrotchInt.X) / 3


        ' locate the side seam pivot angle between the
        ' gl at the side hip and a point 2" below the SS
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        dAngle = INCHtoRAD(dpP1, dpP0, 4)

        ' pivot out the side seam using
        ' the inseam pivot point
        LegLength = LINELENGTH(SsPivotPt, BSideWaist)
        LinePt(SsPivotPt, BSideWaist, LegLength, -dAngle, BSideWaist)

        ' pivot out the waistline using
        ' the SS pivot point
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y
        LegLength = LINELENGTH(INPivotPt, dpP0)
        ' The pivoted back waist goes into P0, not CbWaistPt, so CbWaistPt keeps its unpivoted
        ' position for the label placed below it.
        LinePt(INPivotPt, dpP0, LegLength, dAngle, P0)

        ' draw the waistline
        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y + 0.05
        AddArcBP(P0, dpP0, BSideWaist)

        ' pivot out the inseam, using the ss
        ' pivot point - midhip is staying on the line
        LegLength = LINELENGTH(INPivotPt, BMidHip)
        LinePt(INPivotPt, BMidHip, LegLength, dAngle, BMidHip)

        AddLineBP(P0, BMidHip)

        LegLength = LINELENGTH(P0, BMidHip)

        ' pivot out the midcrotch point - anything on the line stays on the line,
        ' anything below the line wants to reshape - this exactly represents the behaviour
        ' of the mannequin
        LegLength = LINELENGTH(INPivotPt, MidCrotch)
        LinePt(INPivotPt, MidCrotch, LegLength, dAngle, MidCrotch)
        ' P1 = 1/4" away from center front
        P1.X = MidCrotch.X + 0.25
        P1.Y = MidCrotch.Y
        AddArcBP(MidCrotch, P1, BMidHip)

        LegLength = LENGTHOFARC(MidCrotch, P1, BMidHip) + LegLength

        ' pivot out the crotch point
        LegLength = LINELENGTH(INPivotPt, BCrotchPt)
        LinePt(INPivotPt, BCrotchPt, LegLength, dAngle, BCrotchPt)
        AddLineBP(BCrotchPt, MidCrotch)
        ' set to global variable:
        gdBCrotchLength = LegLength + LINELENGTH(BCrotchPt, MidCrotch)

        dpP1.X = InseamAtKnee.X
        dpP1.Y = InseamAtKnee.Y + 0.25
        AddArcBP(BCrotchPt, dpP1, InseamAtKnee)

        AddLineBP(BSideWaist, SsAtKnee)
        AddLineBP(SsAtKnee, Ss)
        AddLineBP(InseamAtKnee, Inseam)

        DrawBackKneeline(InseamAtKnee, SsAtKnee)
        gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)

        ' draw the back grainline
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)

        If udtSetting.SeamAll > 0.0# Then AddSeams(112, colLBack, True)

        ' move the text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = -10
        dpP0.Y = 0
        ' The back layer is moved 10 units in -X after everything on it has been drawn.
        SeparatePieces(112, dpP0)

    End Sub

	Friend Sub NoSideseamElasticSlacksFront()
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            Call SlackFrontPantLength(Ss, Inseam)
			If (udtStyle.PantsHemline > 0) And (udtStyle.PantsHemline <> 3) Then
				HemAllowance = udtSetting.SeamAll
			Else
				HemAllowance = udtSetting.HemWidth
			End If
			Call AddLineBP(CfWaistPt, FSideWaist)
			gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Call LocatePtArc(FSideHip, dpP1, FSideWaist, 2, P0)
			Call LocatePtArc(FSideHip, dpP1, FSideWaist, 2.25, P1)
			' DRAW FRONT PIECE
			Select Case udtStyle.PantLegStyle
				Case 4 'STRAIGHT
					Call DrawArcMarkings(FSideWaist, dpP1, FSideHip)
					dpP0.X = FSideHip.X
					dpP0.Y = FSideWaist.Y
					Call AddLineBP(FSideWaist, dpP0)
				Case Else
					Call AddArcBP(FSideWaist, P1, P0)
			End Select
			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			Select Case udtStyle.LClosure
				Case 9 'CUT ON LAP
					Call DrawMarkings(CfWaistPt, FMidHip)
				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)
			End Select
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
			' This is the crotch extension arc. With FCrotchExt = 2, it runs from the crotch point
			' through X 1.5, 1 lower, to X 1.25, 2 lower.
			dpP1.X = FCrotchExt - 0.5
			dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
			dpP2.X = FCrotchExt - 0.75
			dpP2.Y = FCrotchPt.Y - FCrotchExt
			Call AddArcBP(FCrotchPt, dpP1, dpP2)
			ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

			' This starts at the arc's end point, so the inseam joins the crotch extension.
			dpP0.X = FCrotchExt - 0.75
			dpP0.Y = FCrotchPt.Y - FCrotchExt
			Call AddLineBP(dpP0, Inseam)
			LegLength = LINELENGTH(dpP0, Inseam)
			Select Case udtStyle.PantLegStyle
				Case 2 'BACK CURVED HEMLINE
					dpP0.X = Ss.X + 1
					dpP0.Y = Ss.Y + 0.05
					Call DrawHemlineCurve(Ss, dpP0, Inseam)
					' The inseam and crotch-end points are moved right by the seam allowance to
					' reach the seam line.
					dpP0.X = Inseam.X + udtSetting.SeamAll
					dpP0.Y = Inseam.Y
					dpP1.X = FCrotchExt - 0.75 + udtSetting.SeamAll
					dpP1.Y = FCrotchPt.Y - FCrotchExt

					'CALCULATE INSEAM AT HEM
					Call Locate(dpP0, dpP1, HemAllowance, P0)
					dpP1.X = dpP0.X - HemAllowance
					dpP1.Y = Ss.Y
					' DartAngle is reused here as a local angle. The back routine recomputes it,
					' so this value is not carried over.
					DartAngle = CalcAngle(dpP0, P0, dpP1)
					' The turn-up is drawn at twice the measured angle, for the length of the hem
					' allowance.
					Call LinePt(dpP0, P0, HemAllowance, DartAngle * 2.0#, InseamAtHem)
					If udtSetting.SeamAll > 0.0# Then
						dpP0.X = Ss.X + 1
						dpP0.Y = Ss.Y + 0.05 - HemAllowance
						dpP1.X = Ss.X
						dpP1.Y = Ss.Y - HemAllowance
						Call DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
						dpP0.X = Inseam.X + udtSetting.SeamAll
						dpP0.Y = Inseam.Y
						Call DrawHemlineSeam(dpP0, InseamAtHem)
					End If
				Case 4 'STRAIGHT
					' CALCULATE INSEAM AT HEM
					InseamAtHem.X = Inseam.X + udtSetting.SeamAll
					InseamAtHem.Y = Inseam.Y - HemAllowance
					Call DrawHemline(Inseam, Ss)
					If udtSetting.SeamAll > 0 Then
						dpP0.X = Inseam.X + udtSetting.SeamAll
						dpP0.Y = Inseam.Y
						Call DrawHemlineSeam(dpP0, InseamAtHem)
						dpP0.X = Ss.X
						dpP0.Y = Ss.Y - HemAllowance
						Call DrawHemlineSeam(dpP0, InseamAtHem)
					End If
			End Select
			' The front hem and inseam points are saved here because the back routine, called
			' below, reads them to align and angle the back.
			gdpFSsAtHem.X = Ss.X
			gdpFSsAtHem.Y = Ss.Y
			gdpFInseam.X = Inseam.X
			gdpFInseam.Y = Inseam.Y
			' The waist line ends half a unit short of the back side waist.
			dpP0.X = BSideWaist.X - 0.5
			dpP0.Y = BSideWaist.Y
			Call AddLineBP(FSideWaist, dpP0)
			Select Case udtStyle.LClosure
				Case 9 'CUT ON LAP
					Call CutOnFlyFront(CfWaistPt, FMidHip)
			End Select
			If udtSetting.SeamAll > 0.0# Then
				Call AddSeams(108, colLFront, True)
			End If

			' draw back
			Call NoSideseamElasticSlacksBack()
		Catch ex As Exception
			Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(ErrorString, ex)
		End Try
	End Sub

    Friend Sub NoSideseamDartedSlacksFront()
        Try
            ' draw front

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt,
                FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' Hemline styles 0 and 3, or any non-positive value, get the full HemWidth. Every
            ' other hemline gets only the seam allowance.
            If udtStyle.PantsHemline > 0 And udtStyle.PantsHemline <> 3 Then
                HemAllowance = udtSetting.SeamAll ' if no hemline, don't give hem allowance
            Else
                HemAllowance = udtSetting.HemWidth
            End If

            ' Styles 8 and 7 ignore NumFWaistDarts. A dart count outside 0 to 3 draws no waist
            ' line and leaves gdFWaistLength as it was.
            Select Case udtStyle.LWaist ' no side seam - cannot have self fabric waistband
                Case 8 ' elastic at natural waist
                    DrawElasticFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case 7 ' no dart waist at natural waist
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case Else
                    Select Case udtStyle.NumFWaistDarts
                        Case 0
                            AddLineBP(CfWaistPt, FSideWaist)
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        Case 1
                            DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
                        Case 2
                            DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                        Case 3 ' 3 darts
                            DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
                    End Select
            End Select

            dpP1.X = FSideHip.X
            ' The circle centre sits 0.25 above the side hip. The 2.25 radius point lies just
            ' beyond the 2 inch end point and serves as the curve's control point.
            dpP1.Y = FSideHip.Y + 0.25 ' center of hip circle
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2, P0) ' get intersect with 2 inch circle
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2.25, P1) ' intercept for control point
            Select Case udtStyle.PantLegStyle
                Case 4 'half fitted
                    DrawArcMarkings(FSideWaist, dpP1, FSideHip)
                    ' In half-fitted style the side is a straight line at waist height to above
                    ' the side hip, and the hip curve is only marked.
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP0)
                Case Else
                    AddArcBP(FSideWaist, P1, P0)
                    DrawMarkings(FSideHip, P0)
            End Select
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            ' LegLength holds the crotch curve here and is added to the centre-front line below.
            ' It is overwritten by the inseam length a few lines later, so keep this order.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                ' Closure 9 turns centre front into a marking; CutOnFlyFront adds the fly
                ' extension afterward.
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength ' approximation
            ' Crotch tail example: with FCrotchExt 2, the mid point is (1.5, Y-1) and the end is
            ' (1.25, Y-2). The inseam starts from this end.
            dpP1.X = FCrotchExt - 0.5
            dpP1.Y = FCrotchPt.Y - (FCrotchExt) / 2
            dpP2.X = FCrotchExt - 0.75
            dpP2.Y = FCrotchPt.Y - FCrotchExt
            AddArcBP(FCrotchPt, dpP1, dpP2) ' end of crotch
            ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

            dpP0.X = FCrotchExt - 0.75 ' back leg center
            dpP0.Y = FCrotchPt.Y - FCrotchExt
            AddLineBP(dpP0, Inseam)
            LegLength = LINELENGTH(dpP0, Inseam)

            Select Case udtStyle.PantLegStyle
                Case 2 ' pant leg
                    dpP0.X = Ss.X + 1
                    ' The hem curve's control point is 1 right of and 0.05 above the side-seam
                    ' hem.
                    dpP0.Y = Ss.Y + 0.05
                    DrawHemlineCurve(Ss, dpP0, Inseam)
                    dpP0.X = Inseam.X + udtSetting.SeamAll
                    dpP0.Y = Inseam.Y
                    dpP1.X = FCrotchExt - 0.75 + udtSetting.SeamAll
                    dpP1.Y = FCrotchPt.Y - FCrotchExt ' crotch deming D notch
                    Locate(dpP0, dpP1, HemAllowance, P0) ' add hem allowance
                    dpP1.X = dpP0.X - HemAllowance
                    dpP1.Y = Ss.Y
                    DartAngle = CalcAngle(dpP0, P0, dpP1)
                    ' Turning the allowance edge by twice the angle between the inseam and the hem
                    ' line mirrors the leg taper, so the folded-up hem lies against the leg. For
                    ' example, an inseam 5° off the hem normal gives a 10° turn.
                    LinePt(dpP0, P0, HemAllowance, DartAngle * 2, InseamAtHem)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = Ss.X + 1
                        dpP0.Y = Ss.Y + 0.05 - HemAllowance
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y - HemAllowance
                        DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, InseamAtHem)
                    End If
                Case 4 ' half fitted
                    ' Half fitted drops the allowance straight down from the inseam seam line. Leg
                    ' styles other than 2 and 4 draw no hem and leave InseamAtHem as it was.
                    InseamAtHem.X = Inseam.X + udtSetting.SeamAll
                    InseamAtHem.Y = Inseam.Y - HemAllowance
                    DrawHemline(Inseam, Ss)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, InseamAtHem)
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - HemAllowance
                        DrawHemlineSeam(dpP0, InseamAtHem)
                    End If
            End Select
            ' save for marking knee line and elastic, draw elastic after back complete
            gdpFSsAtHem.X = Ss.X
            gdpFSsAtHem.Y = Ss.Y
            gdpFInseam.X = Inseam.X
            gdpFInseam.Y = Inseam.Y
            If udtStyle.LClosure = 9 Then ' cut on fly front
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            NoSideseamDartedSlacksBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

	Friend Sub SailorPantFront()
		' DESCRIPTION:
		'   Draw the front pattern piece for the Sailor style,
		'
		' ASSUMES:
		'   We are drawing on layer 108.
		'
		' RETURNS:
		'   Nothing
		'

		Dim dFacingWidth As Double = 0.0R
		Dim dWaistSize As Double = 0.0R
		Dim dSideWaistSize As Double = 0.0R

		Try

			' Set the pants darts to the default for each fit.
			Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

			'Front/back length
			Call SlackFrontPantLength(Ss, Inseam)

			'Get the position of the base Ss and Inseam lengths at the knee
			Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

			'Get the coordinates for the front darts
			With RDart1
				.X = -udtSetting.FDartPosition
				.Y = CfWaistPt.Y
			End With
			With LDart1
				.X = -udtSetting.FDartPosition
				.Y = CfWaistPt.Y
			End With

			With DartPt1
				.X = RDart1.X
				.Y = CfWaistPt.Y - udtSetting.HipDepth
			End With

			'Total length of front waist
			gdFWaistLength = LINELENGTH(CfWaistPt, RDart1) + LINELENGTH(LDart1, FSideWaist)

			' The front piece's edge lies 2 to the left of the dart line. dWaistSize, measured
			' next, runs from centre front to that edge and not to the dart.
			dFacingWidth = 2

			' Layer 108 holds the front, 109 the side front, 131 the side front facing and 129 the
			' front facing. The layer numbers passed to DrawText, AddSeams and SeparatePieces must
			' match these.
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)

			'Draw the dart
			Call FilledCircleMarking(DartPt1)

			With dpP0
				.X = RDart1.X - dFacingWidth
				.Y = RDart1.Y
			End With

			Call AddLineBP(dpP0, CfWaistPt)

			' The waist lengths recorded here feed SailorWaistband at the end. They are read only
			' for Standard and Sailor waists.
			dWaistSize = LINELENGTH(CfWaistPt, dpP0)

			With dpP1
				.X = RDart1.X - dFacingWidth
				' The edge stops 1 above the dart point and then angles into it.
				.Y = DartPt1.Y + 1
			End With


			Call AddLineBP(dpP0, dpP1)
			Call AddLineBP(dpP1, DartPt1)

			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

			Select Case udtStyle.LClosure

				Case 9
					Call DrawMarkings(CfWaistPt, FMidHip)

				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)

			End Select

			'Total length of front crotch
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

			With dpP1
				.X = DartPt1.X
				.Y = Ss.Y
			End With

			Call AddLineBP(DartPt1, dpP1)

			' The knee line is drawn only when the finished length is greater than KneeDepth minus
			' gdCrotchDepth. Shorter styles get no knee line, and gdFKneeWidth is not written
			' here.
			If (udtSetting.PantsFinLength) > udtSetting.KneeDepth - gdCrotchDepth Then
				'Draw the knee line
				With dpP0
					.X = DartPt1.X
					' Y decreases downward from the waist. With FSideWaist.Y = 0, KneeDepth = 22
					' and SsDrop = 0.5, the knee line sits at Y = -21.5.
					.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
				End With

				Call DrawKneeline(dpP0, InseamAtKnee)

				gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)

			End If

			With dpP0
				' The front's grainline sits 2 to the right of FGrain; the side front's grainline
				' at 257 sits 2 to the left.
				.X = FSideHip.X + (FGrain + 2)
				.Y = CfWaistPt.Y - udtSetting.HipDepth
			End With

			With dpP1
				.X = FSideHip.X + (FGrain + 2)
				.Y = Ss.Y + 2
			End With

			Call DrawGrainline(dpP0, dpP1)

			' Output explanatory text on the Drawing
			With dpP0
				.X = FSideHip.X + (FGrain + 0.5)
				.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			End With

			gsPieceName = "Front"

			Call DrawStyleText(dpP0, 108)
			' SeparatePieces and AddSeams work on a whole layer, so every line of a piece must be
			' drawn while its own layer is set.
			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)

			With LDart1
				' LDart1 stays moved 0.5 to the right for the rest of this routine. The side front
				' waist (217), its dart leg and the side front facing (305, 378) all use the moved
				' point, so this shift must come before them.
				.X = LDart1.X + 0.5
			End With
			With dpP0
				.X = DartPt1.X + 0.5
				.Y = DartPt1.Y
			End With

			Call AddLineBP(LDart1, dpP0)
			Call AddLineBP(dpP0, DartPt1)

			Call FilledCircleMarking(DartPt1)

			'Get coordinates for the left waist dart
			Call AddLineBP(LDart1, FSideWaist)

			' This length is measured from the shifted LDart1, so the 0.5 dart opening is left out
			' of the side front waist size.
			dSideWaistSize = LINELENGTH(LDart1, FSideWaist)

			With dpP1
				.X = FSideHip.X
				' A control point 0.25 above the hip gives the side seam a slight outward curve
				' between waist and hip.
				.Y = FSideHip.Y + 0.25
			End With

			Call AddArcBP(FSideWaist, dpP1, FSideHip)

			Call FilledRectangleMarking(FSideHip)

			With dpP1
				.X = FSideHip.X
				' This extends the side seam below the hip by 1 plus HipShape.
				.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			End With

			Call AddLineBP(FSideHip, dpP1)

			With dpP1
				.X = DartPt1.X
				.Y = Ss.Y
			End With

			Call AddLineBP(DartPt1, dpP1)

			If (udtSetting.PantsFinLength) > udtSetting.KneeDepth - gdCrotchDepth Then
				'Draw the knee line
				With dpP1
					.X = DartPt1.X
					.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
				End With

				Call DrawKneeline(SsAtKnee, dpP1)


				' This adds the side front's knee width to the front's width from 173, so
				' gdFKneeWidth is the width across both pieces. Both additions sit under the same
				' knee-depth test, so either both run or neither does.
				gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1)

			End If

			With dpP0
				.X = FSideHip.X + (FGrain - 2)
				.Y = CfWaistPt.Y - udtSetting.HipDepth
			End With

			With dpP1
				.X = FSideHip.X + (FGrain - 2)
				.Y = Ss.Y + 2
			End With

			Call DrawGrainline(dpP0, dpP1)

			' Call the routine that calculates the pant length, draws that shape, and displays
			'   the pant length
			Call DrawPrincessPantsFrontSSInseam(DartPt1, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, CDbl(SsAtKnee.Y))

			'Complete the hemline
			Select Case udtStyle.PantLegStyle
				Case PantStyles.Regular, PantStyles.StraightNarrow, PantStyles.webStraightSlashCut
					Call DrawPrincessPantsFrontHemline(DartPt1, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
			End Select

			'Output explanatory text on the Drawing
			With dpP0
				.X = FSideHip.X + 2
				.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			End With

			gsPieceName = "Side Front"

			Call DrawText(dpP0, 109)

			' Separate from the back piece
			With dpP0
				' The side front is moved 6 to the left so it does not overlap the front.
				.X = -6
				.Y = 0
			End With

			Call SeparatePieces(109, dpP0)

			gActiveCAD.SetLayer(-1, 131)
			gActiveCAD.SetColor(-1, colYFront)

			'Draw the left yoke's facing facing portion.
			With dpP0
				.X = DartPt1.X + 0.5
				.Y = DartPt1.Y
			End With

			Call AddLineBP(LDart1, dpP0)
			Call AddLineBP(dpP0, DartPt1)

			With dpP0
				.X = DartPt1.X
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(DartPt1, dpP0)

			Call FilledCircleMarking(DartPt1)

			With dpP0
				.X = DartPt1.X
				.Y = DartPt1.Y - 1
			End With

			With dpP1
				.X = DartPt1.X - udtSetting.FacingWidth
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(dpP0, dpP1)

			If udtStyle.LWaist = WaistStyleIn.Facing Then

				'Left waist at center front
				Call AddLineBP(LDart1, FSideWaist)

				'Create the facing facing arc
				With dpP1
					.X = FSideHip.X
					.Y = FSideHip.Y + 0.25
				End With

				' FSideHip is passed both as the arc end and as the last argument. The facing
				' lines below use FSideHip.Y as the facing's lower edge, so FSideHip no longer
				' marks the hip after this call. BoyfriendSlacksFront and BoyfriendSlacksBack call
				' GetPantDimensions before using FSideHip.
				Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FSideHip)

				With dpP1
					.X = FSideHip.X
					.Y = FSideHip.Y + 0.25
				End With

				Call AddArcBP(FSideWaist, dpP1, FSideHip)


				'Draw the facing facing length
				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = FSideHip.Y
				End With

				With dpP1
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

				'Draw bottom facing facing
				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = FSideHip.Y
				End With

				Call AddLineBP(dpP0, FSideHip)

			Else

				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = LDart1.Y
				End With

				Call AddLineBP(dpP0, LDart1)

				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = LDart1.Y
				End With

				With dpP1
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

			End If

			With dpP0
				.X = DartPt1.X - udtSetting.FacingWidth + 0.5
				.Y = CfWaistPt.Y - 1
			End With

			gsPieceName = "Side Front Facing"

			Call DrawText(dpP0, 131)

			gActiveCAD.SetLayer(-1, 129)
			gActiveCAD.SetColor(-1, colFacingFront)

			Call FilledCircleMarking(DartPt1)

			'Draw the right yoke facing
			With dpP0
				.X = RDart1.X - dFacingWidth
				.Y = RDart1.Y
			End With

			With dpP1
				.X = RDart1.X - dFacingWidth
				.Y = DartPt1.Y + 1
			End With

			Call AddLineBP(dpP0, dpP1)
			Call AddLineBP(dpP1, DartPt1)

			If udtStyle.LWaist = WaistStyleIn.Facing Then

				' Call the Locate function to get the points for the right waist
				With dpP0
					.X = RDart1.X - dFacingWidth
					.Y = RDart1.Y
				End With

				Call AddLineBP(dpP0, CfWaistPt)

				' FMidHip is passed as both the line end and the last argument. The right facing
				' edge below is placed at FMidHip.Y, so after this FMidHip is the facing's lower
				' end on the centre front.
				Call Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, FMidHip)

				Call AddLineBP(CfWaistPt, FMidHip)

				'Draw the right facing facing length
				With dpP0
					.X = RDart1.X + 1
					.Y = FMidHip.Y
				End With
				Call AddLineBP(FMidHip, dpP0)

				With dpP0
					.X = RDart1.X + 1
					.Y = FMidHip.Y
				End With

				With dpP1
					.X = RDart1.X + 1
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

			Else

				'Draw the right facing facing length
				With dpP0
					.X = RDart1.X - dFacingWidth
					.Y = RDart1.Y
				End With

				With dpP1
					.X = RDart1.X + 1
					.Y = CfWaistPt.Y
				End With

				Call AddLineBP(dpP0, dpP1)

				With dpP0
					.X = RDart1.X + 1
					.Y = CfWaistPt.Y
				End With

				With dpP1
					.X = RDart1.X + 1
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

			End If

			LegLength = LINELENGTH(CfWaistPt, RDart1)

			With dpP0
				.X = RDart1.X + 1
				.Y = DartPt1.Y - 1
			End With

			With dpP1
				.X = RDart1.X
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(dpP0, dpP1)

			With dpP0
				.X = RDart1.X
				.Y = DartPt1.Y
			End With

			With dpP1
				.X = RDart1.X
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(dpP0, dpP1)

			With dpP0
				.X = CfWaistPt.X - 3
				.Y = CfWaistPt.Y - 1
			End With

			gsPieceName = "Facing Front"

			Call DrawText(dpP0, 129)
			' Seams are added to each layer before the two facings are moved apart below.
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(131, colYFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)

			' Separate the facing facing pieces from the front
			Select Case udtStyle.LWaist
				' With a Facing waist the side front facing reaches down to the hip, so it is
				' moved 22 instead of 17.
				Case WaistStyleIn.Facing
					dpP0.X = 22
				Case Else
					dpP0.X = 17

			End Select

			dpP0.Y = 0

			Call SeparatePieces(131, dpP0)

			' Separate the facing facing pieces from each other
			With dpP0
				.X = 10
				.Y = 0
			End With

			Call SeparatePieces(129, dpP0)

			Select Case udtStyle.LWaist

				' Only Standard and Sailor waists get a separate waistband; Facing and other
				' styles end here.
				Case WaistStyleIn.Standard, WaistStyleIn.Sailor
					' Draw the waistband
					Call SailorWaistband(dWaistSize, dSideWaistSize)

			End Select

		Catch ex As Exception
			' Any error is reported under this method's name, and drawing stops wherever the error
			' occurred. Pieces already drawn stay on their layers.
			Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(name, ex)

		End Try

	End Sub

    Friend Sub TapPantsFront()
        Dim WaistLength As Double, HipLength As Double
        Try
            ' Y = 0 is the hip line and Y = Sideseam is the side waist. The crotch lies below 0,
            ' and X = 0 is centre front.
            Sideseam = udtSetting.HipDepth

            ' Style 1 lowers centre front by 0.125 and leaves WaistLength at 0, because only
            ' styles 2 and 3 draw the band box. Style 3 example: width 1.25 and seam 0.625 give
            ' 2.5 + 0.625 + 0.125 = 3.25. The default branch gives 2.5 + 2 + 0.625 + 0.25 = 5.375.
            Select Case udtStyle.LWaist
                Case 1 ' self fabric waistband
                    CFront = Sideseam - 0.125
                Case 3 ' waistband width plus seam allowance on the hip
                    CFront = Sideseam
                    WaistLength = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125
                Case Else
                    CFront = Sideseam
                    WaistLength = udtSetting.WaistbandWidth * 2 + 2 + udtSetting.SeamAll + 0.25
            End Select
            ' Quarter of hip plus ease: 40 + 2 gives 10.5.
            HipLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
            FCrotchExt = 3.5
            FSideWaist.X = -HipLength
            FSideWaist.Y = Sideseam
            ' This is overwritten with CBack at the end of TapPantsBack.
            gdSloperYOffset = CFront
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            dpP0.X = 0
            dpP0.Y = 0.5
            dpP1.X = 0 ' center leg
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            LegLength = LINELENGTH(dpP0, dpP1)
            dpP1.X = -HipLength
            dpP1.Y = 0
            AddLineBP(FSideWaist, dpP1)
            dpP0.X = 0 ' center waist
            dpP0.Y = 0
            dpP1.X = FCrotchExt
            ' The front crotch point sits crotch depth + 0.75 below centre-front waist and 3.5 out
            ' from centre front. The back drops crotch depth + 2.
            dpP1.Y = CFront - (gdCrotchDepth + 0.75)
            Locate(dpP1, dpP0, 0.25, P2) ' labeled 4.5 in book; 0.25 from cc line
            P2.Y = P2.Y - 0.15 ' up 0.15 per book
            dpP0.X = 0 ' center leg
            dpP0.Y = 0.5
            AddArcBP(dpP0, P2, dpP1)
            ' LegLength still holds the straight centre-front segment from (0, 0.5) up to CFront,
            ' so the crotch length is that segment plus the arc. It must be read here, before
            ' LegLength is reused for the hip-to-crotch line.
            gdFCrotchLength = LENGTHOFARC(dpP0, P2, dpP1) + LegLength  ' approximation
            Locate(dpP1, dpP0, 1.5, P0)
            ' The short inseam start is turned off the crotch point by gdRAngle. The back uses
            ' -gdRAngle because its extension points the other way.
            LinePt(dpP1, P0, 1.5, gdRAngle, P0) ' crotch angle
            dpP1.X = FCrotchExt
            dpP1.Y = CFront - (gdCrotchDepth + 0.75)
            AddLineBP(dpP1, P0)
            ' now draw line from hip to crotch
            dpP0.X = -HipLength
            dpP0.Y = 0
            LegLength = LINELENGTH(dpP0, P0)
            Locate(dpP0, P0, LegLength / 2, dpP1)
            ' Raising the midpoint 0.25 bows the hip-to-crotch line outward.
            dpP1.Y = dpP1.Y + 0.25
            AddArcBP(dpP0, dpP1, P0)

            dpP0.X = -1
            dpP0.Y = 0
            dpP1.X = -1
            dpP1.Y = Sideseam - 2
            DrawGrainline(dpP0, dpP1)

            ' Only style 1 records gdFWaistLength. Styles 2 and 3 mark the waist and draw a band
            ' box WaistLength tall, widened by SeamAll past both centre front and side. Other
            ' styles draw no waist line.
            Select Case udtStyle.LWaist
                Case 1 ' self fabric waistband, draw horizontal line to front
                    dpP0.X = 0
                    dpP0.Y = CFront
                    AddLineBP(dpP0, FSideWaist)
                    gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                Case 2 ' block waist on seam
                    dpP0.X = 0
                    dpP0.Y = CFront
                    DrawMarkings(dpP0, FSideWaist)
                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = CFront + WaistLength
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = CFront
                    dpP1.X = udtSetting.SeamAll
                    dpP1.Y = CFront + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideWaist.X - udtSetting.SeamAll
                    dpP0.Y = CFront
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
                Case 3 ' block waist with seam allowance on both sides
                    dpP0.X = 0
                    dpP0.Y = CFront
                    DrawMarkings(dpP0, FSideWaist)
                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = CFront + (udtSetting.WaistbandWidth + 0.125)
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + (udtSetting.WaistbandWidth + 0.125)
                    ' The lines at width + 0.125 and one inch above it are markings inside the
                    ' band box.
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = CFront + (udtSetting.WaistbandWidth + 0.125) + 1
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + (udtSetting.WaistbandWidth + 0.125) + 1
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = CFront + WaistLength
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = CFront
                    dpP1.X = udtSetting.SeamAll
                    dpP1.Y = CFront + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideWaist.X - udtSetting.SeamAll
                    dpP0.Y = CFront
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
            End Select

            dpP0.X = -4
            dpP0.Y = CFront - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            ' The back is drawn inside this Try, so an exception in TapPantsBack is reported under
            ' this method's name; the back sub has no handler of its own.
            TapPantsBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub TapPantsBack()
        Dim WaistLength As Double
        Dim HipLength As Double

        ' draw back sloper
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        Sideseam = udtSetting.HipDepth

        Select Case udtStyle.LWaist
            Case 1 ' self fabric waistband
                ' The back waist drops 0.25 for a self-fabric band, twice the front drop.
                CBack = Sideseam - 0.25
            Case 3 ' waistband width plus seam allowance on the hip
                CBack = Sideseam
                WaistLength = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125
            Case Else
                CBack = Sideseam
                WaistLength = udtSetting.WaistbandWidth * 2 + 2 + udtSetting.SeamAll + 0.25
            End Select
        
        HipLength = (udtMeas.HipCir + udtSetting.HipEase) / 4 ' hip is 1/4 of hip circumference
        BCrotchExt = 3.5
        ' FSideWaist is reused for the back side waist, which overwrites the front value. The back
        ' is laid out leftward, with centre back at -gdBodyWidth and the side at -(gdBodyWidth -
        ' HipLength).
        FSideWaist.X = -(gdBodyWidth - HipLength)
        FSideWaist.Y = Sideseam
        ' Centre back leans 0.5 outward at the bottom, from (-(gdBodyWidth + 0.5), 0.5) up to
        ' (-gdBodyWidth, CBack).
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0.5
        dpP1.X = -gdBodyWidth
        dpP1.Y = CBack
        AddLineBP(dpP0, dpP1)
        LegLength = LINELENGTH(dpP0, dpP1)
        dpP1.X = -(gdBodyWidth - HipLength)
        dpP1.Y = 0
        AddLineBP(FSideWaist, dpP1)

        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CBack - (gdCrotchDepth + 2)
        ' The curve's control point and end sit 0.25 and 0.5 along the line toward the crotch
        ' point. A straight segment continues from the end.
        Locate(dpP0, dpP1, 0.25, P0)
        Locate(dpP0, dpP1, 0.5, P1)
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0.5
        AddArcBP(dpP0, P0, P1)
        ' The back crotch length sums only the arc and the centre-back segment. The straight run
        ' from P1 to the crotch point is drawn but not added.
        gdBCrotchLength = LENGTHOFARC(dpP0, P0, P1) + LegLength
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CBack - (gdCrotchDepth + 2)
        AddLineBP(P1, dpP1)

        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CBack - (gdCrotchDepth + 2)
        Locate(dpP1, dpP0, 1.5, P0)
        LinePt(dpP1, P0, 1.5, -gdRAngle, P0) ' align angle
        AddLineBP(dpP1, P0)

        ' now draw line from hip to crotch
        dpP0.X = -(gdBodyWidth - HipLength)
        dpP0.Y = 0
        LegLength = LINELENGTH(dpP0, P0) ' get length of line from hip to crotch
        Locate(dpP0, P0, LegLength / 2, dpP1)
        dpP1.Y = dpP1.Y + 0.25
        AddArcBP(dpP0, dpP1, P0)
        ' draw grainline
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CBack - 2
        dpP1.X = -(gdBodyWidth - 1)
        dpP1.Y = 0
        DrawGrainline(dpP0, dpP1)
        Select Case udtStyle.LWaist
                Case 1 ' self fabric waistband, draw horizontal line to front
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBack
                    AddLineBP(dpP0, FSideWaist)
                    gdBWaistLength = LINELENGTH(dpP0, FSideWaist)
                Case 2 ' block waist on seam
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBack
                    DrawMarkings(dpP0, FSideWaist)
                    dpP0.X = FSideWaist.X + udtSetting.SeamAll
                    dpP0.Y = CBack + WaistLength
                    dpP1.X = FSideWaist.X + udtSetting.SeamAll
                    dpP1.Y = CBack
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = FSideWaist.X + udtSetting.SeamAll
                    dpP0.Y = CBack + WaistLength
                    dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP1.Y = CBack + WaistLength
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP0.Y = CBack + WaistLength
                    dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP1.Y = CBack
                    DrawMarkings(dpP0, dpP1)
                Case 3 ' block waist with seam allowance on both sides
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBack
                    DrawMarkings(dpP0, FSideWaist)
                    dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP0.Y = CBack + (udtSetting.WaistbandWidth + 0.125)
                    dpP1.X = FSideWaist.X + udtSetting.SeamAll
                    dpP1.Y = CBack + (udtSetting.WaistbandWidth + 0.125)
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP0.Y = CBack + (udtSetting.WaistbandWidth + 0.125) + 1
                    dpP1.X = FSideWaist.X + udtSetting.SeamAll
                    dpP1.Y = CBack + (udtSetting.WaistbandWidth + 0.125) + 1
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = FSideWaist.X + udtSetting.SeamAll
                    dpP0.Y = CBack + WaistLength
                    dpP1.X = FSideWaist.X + udtSetting.SeamAll
                    dpP1.Y = CBack
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideWaist.X + udtSetting.SeamAll
                    dpP0.Y = CBack + WaistLength
                    dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP1.Y = CBack + WaistLength
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP0.Y = CBack + WaistLength
                    dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP1.Y = CBack
                    DrawHemlineSeam(dpP0, dpP1)
            End Select

        dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = CBack - 4
		gsPieceName = "Back"
		DrawText(dpP0, 112)

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -3
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
        ' This runs last, so gdSloperYOffset ends up as CBack and replaces the CFront set by the
        ' front draft.
        gdSloperYOffset = CBack 'Back
    End Sub

    Friend Sub DrawBackHipDart(ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'This procedure will draw the hip darts on the back
        Dim DartLength As Double 'Point at which dart touches edge of pattern
        DartLength = udtMeas.HipCir / 8 ' Primary variable used to calculate the size of the dart

        ' Tunics with LDarts 2, and the listed tunic and shirt styles, get no back hip dart.
        Select Case giGarmentType
            Case 6 'TUNIC
                If udtStyle.LDarts = 2 Then Exit Sub
                Select Case udtStyleText.LStyle
                    Case "Sailor", "Princess with Inset Panel", "Stretch Yoke"
                        Exit Sub
                End Select
            Case 8 'SHIRT
                Select Case udtStyleText.LStyle
                    Case "Princess with Inset Panel"
                        Exit Sub
                End Select
        End Select
        ' WildCut bypasses the WaistFit choice and always measures the dart along the straight
        ' side line.
        If udtStyle.WildCut Then
            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
            Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
            ' The back uses +gdRAngle where the front uses -gdRAngle, so the dart turns the
            ' opposite way.
            LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
            Locate(DartPt1, DartPoint, DartLength, DartPoint)
            DrawDartLeg(dpP0, DartPoint)
            DrawDartLeg(dpP1, DartPoint)
            DrawDartCenter(DartPt1, DartPoint)
        Else
            Select Case udtStyle.WaistFit
                Case 2 'slightly fitted
                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                    Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                    LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                    Locate(DartPt1, DartPoint, DartLength, DartPoint)
                    DrawDartLeg(dpP0, DartPoint)
                    DrawDartLeg(dpP1, DartPoint)
                    DrawDartCenter(DartPt1, DartPoint)
                Case Else
                    If udtStyle.LWaist = 3 Then
                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                        Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                        LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(DartPt1, DartPoint)
                    Else
                        Select Case udtStyleText.LStyle 'lwaist is not casing 
                            Case "Boyfriend"
                                Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                                LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                                Locate(DartPt1, DartPoint, DartLength, DartPoint)
                            Case Else
                                Select Case udtStyle.LWaist
                                    Case 4
                                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                        Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                                        LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                    Case Else
                                        'Set temporary point
                                        BMidSideHip.X = BSideHip.X
                                        BMidSideHip.Y = BSideHip.Y + 0.25
                                        'Locate temporary arc points
                                        LocatePtArc(BSideWaist, BMidSideHip, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                        LocatePtArc(BSideWaist, BMidSideHip, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                        LocatePtArc(BSideWaist, BMidSideHip, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                                        LinePt(DartPt1, BSideHip, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                End Select
                        End Select
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(DartPt1, DartPoint)
                    End If
            End Select
        End If

    End Sub

    Friend Sub JeansYoke()
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' This is the dart angle at DartPt1. The side waist and yoke side points are both turned
        ' about DartPt1 by it, so the dart is taken out of the yoke.
        dAngle = CalcAngle(DartPt1, RDart1, LDart1)

        AddLineBP(CbWaistPt, BackYokePt)

        LegLength = LINELENGTH(DartPt1, BSideWaist)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

        LegLength = LINELENGTH(DartPt1, YokeSideWaist)
        LinePt(DartPt1, YokeSideWaist, LegLength, dAngle, YokeSideWaist)

        ' This puts YokeSideWaist back on the BackYokePt line at gdYokeLength from the back piece.
        ' The yoke seam then stays as long as the seam it joins, whatever the dart rotation did to
        ' it.
        Locate(BackYokePt, YokeSideWaist, gdYokeLength, YokeSideWaist)

        dpP0.X = CbWaistPt.X + 0.25
        dpP0.Y = CbWaistPt.Y
        AddArcBP(CbWaistPt, dpP0, BSideWaist)

        ' This overwrites the back waist length with the yoke's waist arc.
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

        AddLineBP(BSideWaist, YokeSideWaist)
        AddLineBP(BackYokePt, YokeSideWaist)
        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If

        'Write text.
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Jeans Yoke"
        DrawText(dpP0, 132)

        dpP0.X = FSideHip.X
        ' The yoke is separated with a Y of 3, unlike the 0 used for the back piece.
        dpP0.Y = 3
        SeparatePieces(132, dpP0)

    End Sub

	Friend Sub NoSideseamElasticSlacksBack()
		Dim NewSsAtKnee As Double
		NewSsAtKnee = 0
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        ' SLACK BACK PANT
        Call SlackBackPantLength(Ss, Inseam)
		If (udtStyle.PantsHemline > 0) And (udtStyle.PantsHemline <> 3) Then
			HemAllowance = udtSetting.SeamAll
		Else
			HemAllowance = udtSetting.HemWidth
		End If
		NewSsAtKnee = Convert.ToInt16(BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)
		Call AddLineBP(CbWaistPt, BSideWaist)
		gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
		If udtStyle.WildCut = True Then
			Call Locate(BSideHip, BSideWaist, 2, P0)
			Call AddLineBP(BSideWaist, P0)
			Call DrawMarkings(BSideHip, P0)
		Else
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2, P0)
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2.25, P1)
			Select Case udtStyle.PantLegStyle
				Case 4 'STRAIGHT
					Call DrawArcMarkings(BSideWaist, dpP1, BSideHip)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y
					Call AddLineBP(BSideWaist, dpP0)
				Case Else
					Call AddArcBP(BSideWaist, P1, P0)
			End Select
		End If
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		Call AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		' A straight leg puts the inseam hem directly below the crotch point.
		If (udtStyle.PantLegStyle = 4) Then
			Inseam.X = BCrotchPt.X
		End If
		Call AddLineBP(Inseam, BCrotchPt)
		If (udtStyle.PantLegStyle = 2) Then
			dpP0.X = Ss.X - 1
			dpP0.Y = Ss.Y + 0.05
			Call DrawHemlineCurve(Ss, dpP0, Inseam)
			If (udtSetting.SeamAll > 0.0#) Then
				Call Locate(Inseam, BCrotchPt, udtSetting.SeamAll, P0)
				Call Locate(BCrotchPt, Inseam, udtSetting.SeamAll, P1)
				' The inseam ends are offset by the seam allowance at right angles to the inseam.
				Call LinePt(BCrotchPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
				Call LinePt(Inseam, P0, udtSetting.SeamAll, +gdRAngle, P0)
				'CALCULATE INSEAM AT HEM
				Call Locate(P0, P1, -HemAllowance, P1)
				Call LinePt(P0, P1, HemAllowance, DEG2RAD(-8), InseamAtHem)
				Call DrawHemlineSeam(P0, InseamAtHem)
				dpP0.X = Ss.X - 1
				dpP0.Y = Ss.Y + 0.05 - HemAllowance
				dpP1.X = Ss.X
				dpP1.Y = Ss.Y - HemAllowance
				Call DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
			End If
		End If
		Dim TotalDelta As Double
		TotalDelta = System.Math.Abs((System.Math.Abs(FSideHip.X) - System.Math.Abs(BSideHip.X)))
		dpP0.X = BSideHip.X - TotalDelta
		dpP0.Y = BSideHip.Y
		dpP1.X = Ss.X - TotalDelta
		dpP1.Y = Ss.Y
		' gdpFSsAtHem must already hold the front side hem, which the front routine sets before
		' calling this.
		DartAngle = CalcAngle(dpP0, gdpFSsAtHem, dpP1)
		Select Case udtStyle.PantLegStyle
			Case 4 'STRAIGHT
				Call DrawHemline(Ss, Inseam)
				If udtSetting.SeamAll > 0 Then
					dpP0.X = Inseam.X - udtSetting.SeamAll
					dpP0.Y = Inseam.Y
					InseamAtHem.X = Inseam.X - udtSetting.SeamAll
					InseamAtHem.Y = Inseam.Y - HemAllowance
					Call DrawHemlineSeam(dpP0, InseamAtHem)
					dpP1.X = Ss.X
					dpP1.Y = Ss.Y - HemAllowance
					Call DrawHemlineSeam(dpP1, InseamAtHem)
				End If
		End Select
		' NOTCH BACK WAIST
		Call AddLineBP(FSideWaist, BSideWaist)

		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				LegLength = LINELENGTH(BSideWaist, BSideHip)
				If udtStyle.PantLegStyle = 2 Then
					' This swings BSideWaist about BSideHip by minus half DartAngle. The selection
					' is then rotated by plus half.
					Call LinePt(BSideHip, BSideWaist, LegLength, DEG2RAD(-(DartAngle / 2.0#)), BSideWaist)
				End If
				Call AlignPieces(112, BSideHip, Ss, FSideHip, gdpFSsAtHem)
		End Select
		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				bReturnVal = gActiveCAD.SelectAll()
				Call RotateSelectedBP(BSideHip, (DartAngle / 2.0#))
				bReturnVal = gActiveCAD.DeSelectAll()
			Case 4 'STRAIGHT
				' A straight leg is not rotated. Layer 112 is only shifted by TotalDelta in X.
				dpP0.X = TotalDelta
				dpP0.Y = 0
				Call SeparatePieces(112, dpP0)
		End Select

		dpP0.X = FSideHip.X
		dpP0.Y = FSideHip.Y - 5
		dpP1.X = FSideHip.X
		dpP1.Y = Ss.Y + 2
		LegLength = LINELENGTH(dpP0, dpP1)
		Call DrawGrainline(dpP0, dpP1)

		If udtSetting.SeamAll > 0.0# Then
			' Seams are added while the back is still alone on layer 112.
			Call AddSeams(112, colLBack, True)
		End If
		dpP0.X = -4
		dpP0.Y = CfWaistPt.Y - 7
		gsPieceName = "Front and Back"
		Call DrawStyleText(dpP0, ENUMLayers.lsdStyleText)

		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			If lLayer = 108 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop

		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			' This moves every back entity onto the front layer, so both pieces share layer 108.
			If lLayer = 112 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop
	End Sub

	Friend Sub NoSideseamDartedSlacksBack()
		Dim NewSsAtKnee As Double
		NewSsAtKnee = 0
		' Back entities go on layer 112, apart from the front on 108, so the back can be aligned,
		' seamed and then merged on its own.
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        Call SlackBackPantLength(Ss, Inseam)
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
		' Hemline styles above 0, except 3, turn up only a seam allowance. Style 0, style 3 and
		' negative values use the full hem width.
		If (udtStyle.PantsHemline > 0) And (udtStyle.PantsHemline <> 3) Then
			HemAllowance = udtSetting.SeamAll
		Else
			HemAllowance = udtSetting.HemWidth
		End If
		NewSsAtKnee = Convert.ToInt16(BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)
		Select Case udtStyle.LWaist
			Case 8 'ELASTIC
				If udtStyle.WildCut = True Then
					DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
				Else
					Call DrawElasticPantBackDarts(BSideWaist)
				End If
			Case 4 'DRAW RAW CUT WAIST
				Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case Else 'DRAW BACK DARTS
				Select Case udtStyle.NumBWaistDarts
					Case 1 'DRAW ONE BACK DART
						If udtStyle.WildCut = True Then
							DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
						Else
							Call DrawOneBackPantDart()
						End If
					Case 2 'DRAW TWO BACK DARTS
						If udtStyle.WildCut = True Then
							DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
						Else
							Call DrawTwoBackPantDarts()
						End If
					Case 3 'DRAW THREE BACK DARTS
						If udtStyle.WildCut = True Then
							DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
						Else
							Call DrawThreeBackPantDarts(BSideWaist)
						End If
				End Select
		End Select
		If udtStyle.WildCut = True Then
			Call Locate(BSideHip, BSideWaist, 2, P0)
			Call AddLineBP(BSideWaist, P0)
			Call DrawMarkings(BSideHip, P0)
		Else
			' CALC BACK SIDE POINTS AND ARCS
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2, P0)
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2.25, P1)
			' DRAW BACK PIECE
			Select Case udtStyle.PantLegStyle
				Case 4 'STRAIGHT
					Call DrawArcMarkings(BSideWaist, dpP1, BSideHip)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y
					Call AddLineBP(BSideWaist, dpP0)
				Case Else
					Call AddArcBP(BSideWaist, P1, P0)
					Call DrawMarkings(P0, BSideHip)
			End Select
		End If
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		Call AddLineBP(BMidHip, CbWaistPt)
		' Crotch length is the straight centre-back-to-mid-hip line plus the crotch curve's arc
		' length.
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		If (udtStyle.PantLegStyle = 4) Then
			' A straight leg puts the inseam hem directly below the crotch point, so the inseam is
			' vertical.
			Inseam.X = BCrotchPt.X
		End If
		Call AddLineBP(Inseam, BCrotchPt)
		If (udtStyle.PantLegStyle = 2) Then
			' The curve's middle point sits 1 left of and 0.05 above the side hem. The front
			' mirrors this with +1.
			dpP0.X = Ss.X - 1
			dpP0.Y = Ss.Y + 0.05
			Call DrawHemlineCurve(Ss, dpP0, Inseam)
			If (udtSetting.SeamAll > 0.0#) Then
				Call Locate(Inseam, BCrotchPt, udtSetting.SeamAll, P0)
				Call Locate(BCrotchPt, Inseam, udtSetting.SeamAll, P1)
				' The inseam ends are offset by the seam allowance at right angles to the inseam,
				' so the seam line runs parallel to it.
				Call LinePt(BCrotchPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
				Call LinePt(Inseam, P0, udtSetting.SeamAll, +gdRAngle, P0)
				'CALCULATE INSEAM AT HEM
				Call Locate(P0, P1, -HemAllowance, P1)
				Call LinePt(P0, P1, HemAllowance, DEG2RAD(-8), InseamAtHem)
				Call DrawHemlineSeam(P0, InseamAtHem)
				dpP0.X = Ss.X - 1
				dpP0.Y = Ss.Y + 0.05 - HemAllowance
				dpP1.X = Ss.X
				dpP1.Y = Ss.Y - HemAllowance
				Call DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
			End If
		End If
		Dim TotalDelta As Double
		' This is the horizontal gap between the front and back side hips, measured by absolute X.
		' For example, FSideHip.X = -10 and BSideHip.X = 12 gives 2.
		TotalDelta = System.Math.Abs((System.Math.Abs(FSideHip.X) - System.Math.Abs(BSideHip.X)))
		dpP0.X = BSideHip.X - TotalDelta
		dpP0.Y = BSideHip.Y
		dpP1.X = Ss.X - TotalDelta
		dpP1.Y = Ss.Y
		' gdpFSsAtHem is set only by the front routine, so the front must be drawn before this
		' angle is taken. The back side points are first shifted left by TotalDelta.
		DartAngle = CalcAngle(dpP0, gdpFSsAtHem, dpP1)
		Select Case udtStyle.PantLegStyle
			Case 4 'STRAIGHT
				Call DrawHemline(Ss, Inseam)
				If udtSetting.SeamAll > 0 Then
					dpP0.X = Inseam.X - udtSetting.SeamAll
					dpP0.Y = Inseam.Y
					InseamAtHem.X = Inseam.X - udtSetting.SeamAll
					InseamAtHem.Y = Inseam.Y - HemAllowance
					Call DrawHemlineSeam(dpP0, InseamAtHem)
					dpP1.X = Ss.X
					dpP1.Y = Ss.Y - HemAllowance
					Call DrawHemlineSeam(dpP1, InseamAtHem)
				End If
		End Select
		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				LegLength = LINELENGTH(BSideWaist, BSideHip)
				If udtStyle.PantLegStyle = 2 Then
					' This swings BSideWaist about BSideHip by minus half DartAngle and keeps its
					' distance from the hip.
					Call LinePt(BSideHip, BSideWaist, LegLength, DEG2RAD(-(DartAngle / 2.0#)), BSideWaist)
				End If
				' The back is aligned by its side hip and side hem against the front's side hip
				' and saved side hem.
				Call AlignPieces(112, BSideHip, Ss, FSideHip, gdpFSsAtHem)
		End Select
		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				bReturnVal = gActiveCAD.SelectAll()
				' The second half of DartAngle is applied by rotating the selection about the back
				' side hip.
				Call RotateSelectedBP(BSideHip, (DartAngle / 2.0#))
				bReturnVal = gActiveCAD.DeSelectAll()
			Case 4 'STRAIGHT
				dpP0.X = TotalDelta
				dpP0.Y = 0
				' A straight leg is not rotated. Layer 112 is only shifted by TotalDelta in X.
				Call SeparatePieces(112, dpP0)
		End Select
		dpP0.X = FSideHip.X
		' The grainline runs on the front side-hip X, from 5 below the side hip to 2 above the
		' hem.
		dpP0.Y = FSideHip.Y - 5
		dpP1.X = FSideHip.X
		dpP1.Y = Ss.Y + 2
		LegLength = LINELENGTH(dpP0, dpP1)
		Call DrawGrainline(dpP0, dpP1)
		If udtSetting.SeamAll > 0.0# Then
			' Seams are added while the back is still alone on layer 112, before it is merged into
			' 108.
			Call AddSeams(112, colLBack, True)
		End If
		dpP0.X = -4
		dpP0.Y = CfWaistPt.Y - 7
		gsPieceName = "Front and Back"
		Call DrawStyleText(dpP0, ENUMLayers.lsdStyleText)

		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			If lLayer = 108 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop

		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			' This moves every back entity onto the front layer, so both pieces end up on one
			' layer.
			If lLayer = 112 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop
	End Sub

    Const C_ADJUST_IN_BOTH_PANTS1 As Double = 0.5

End Module
