' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modCollectionsSleeves

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    Dim FWristPt As Point2d
    Dim BWristPt As Point2d
    Dim dHalfWrist As Double
    Dim GAmount As Double
    Dim XOffset As Double
    Dim P0Front As Point2d
    Dim P0Back As Point2d
    Dim P1Front As Point2d
    Dim P1Back As Point2d
    Dim P2Front As Point2d
    Dim P2Back As Point2d
    Dim P3Front As Point2d
    Dim P3Back As Point2d
    Dim P0T As Point2d
    Dim P0B As Point2d
    Dim P1T As Point2d
    Dim P1B As Point2d
    Dim P2T As Point2d
    Dim P2B As Point2d
    Dim P0Center As Point2d
    Dim P1Center As Point2d
    Dim P2Center As Point2d
    Dim P3Center As Point2d
    Dim P4Center As Point2d
    Dim P5Center As Point2d
    Dim dDartLength As Double

    '
    '   Sleeve 119 & 121 Bodice 120 & 122 etc
    '
    '(123)-[(119)-(121)]-(120)-[(122)-(124)]-(125)
    '
    Friend Sub DrawSleeveTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d, ByVal XOffset As Double)
        modCollectionsSleeves.XOffset = XOffset

        ' Most treatments draw their own grainlines. Only Angel, Stepped, Tie Opening and the
        ' default also call DrawSleeveTreatmentGrainlines.
        Select Case udtStyleText.SleeveTreatment
            Case "Angel"
                DrawFlaredSleeveSeam()
                DrawSleeveTreatmentGrainlines(SlvLength)

            Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
                SleeveBackSeamInsetTreatment(SlvLength, dDartLength, FUArmPt, BUArmPt)

            Case "Dart Seam Flounce", "Dart Seam Ruffle"
                SleeveDartSeamInsetTreatment(SlvLength, FUArmPt, BUArmPt)

            ' Band with Flounce and Band with Ruffle share one routine, which picks the flounce or
            ' ruffle piece at its end.
            Case "Band with Flounce"
                SleeveBandFlounceTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Band with Ruffle"
                SleeveBandFlounceTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Chevron"
                SleeveChevronTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Diamond Inset"
                SleeveDiamondInsetTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Flared Slit"
                SleeveFlaredSlitTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Inset Pleats", "Inset Gathers"
                SleeveInsetPleatsTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Low Puff"
                SleeveLowPuffTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Pointed", "Rounded"
                SleevePointedTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Stepped"
                SleeveSteppedTreatment(SlvLength, FUArmPt, BUArmPt)
                ' Must follow SleeveSteppedTreatment, because the Stepped grainline reads P0 as
                ' that routine leaves it.
                DrawSleeveTreatmentGrainlines(SlvLength)

            Case "Teardrop Inset"
                SleeveTeardropInsetTreatment(SlvLength, FUArmPt, BUArmPt)

            Case "Tie Opening"
                SleeveTieOpeningTreatment(SlvLength, FUArmPt, BUArmPt)
                ' Runs after SleeveTieOpeningTreatment, so BWristPt already holds the wrist point
                ' that routine computed.
                DrawSleeveTreatmentGrainlines(SlvLength)

            Case Else
                ' Any treatment not listed draws a plain underarm seam.
                DrawSleeveUnderarmSeam(SlvLength, XOffset)
                DrawSleeveTreatmentGrainlines(SlvLength)

        End Select

    End Sub

    Friend Sub SleeveTeardropInsetTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dDeviation As Double = 4.0#
        Dim dHalfDeviation As Double = dDeviation - 1.0#
        '
        '   Upper Sleeve 
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        Call LocateMid(FWristPt, FUArmPt, P0Front)
        Call LocateMid(BWristPt, BUArmPt, P0Back)
        Call LocateMid(P0Front, P0Back, P0Center)

        P0T.X = P0Center.X
        P0T.Y = P0Center.Y + dDeviation

        P0B.X = P0Center.X
        P0B.Y = P0Center.Y - dDeviation
        P0.X = P0Center.X - dHalfDeviation
        P0.Y = P0Center.Y
        P1.X = P0Center.X + dHalfDeviation
        P1.Y = P0Center.Y

        Call AddLineBP(BUArmPt, P0Back)
        Call AddLineBP(FUArmPt, P0Front)
        Call AddLineBP(P0Back, P0)
        Call AddLineBP(P0, P0T)
        Call AddLineBP(P1, P0T)
        Call AddLineBP(P0Front, P1)

        dpP0.X = 0
        dpP0.Y = SlvLength - 2
        dpP1.X = 0
        dpP1.Y = P0T.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        Call AddLineBP(P0Back, P0)
        ' The teardrop's lower half is an arc through P0B, drawn identically on the lower sleeve
        ' and the inset so the curves match.
        Call AddArcBP(P0, P0B, P1)
        Call AddLineBP(P0Front, P1)
        Call AddLineBP(P0Back, BWristPt)
        Call AddLineBP(P0Front, FWristPt)
        Call AddLineBP(BWristPt, FWristPt)

        dpP0.X = P0T.X
        dpP0.Y = P0B.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FWristPt.Y + 1

        Call DrawGrainline(dpP0, dpP1)

        Call gActiveCAD.SetLayer(-1, 120)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colUSleeve)

        Call AddLineBP(P0, P0T)
        Call AddArcBP(P0, P0B, P1)
        Call AddLineBP(P1, P0T)

        dpP0.X = P0T.X
        dpP0.Y = P0T.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = P0B.Y + 1

        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 121)

        dpP0.X = P0Center.X
        dpP0.Y = P0B.Y + 4
        gsPieceName = udtStyleText.SleeveStyle & " Inset"
        Call DrawText(dpP0, 120)

        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(120, modLayerConstants.colUSleeve, True)

        dpP0.X = 0
        dpP0.Y = -(10 + udtSetting.SeamAll)
        Call SeparatePieces(121, dpP0)
        dpP0.X = 0
        dpP0.Y = -(4 + udtSetting.SeamAll)
        Call SeparatePieces(120, dpP0)
    End Sub

    ''' <summary>
    ''' Opens a slit at the wrist and adds ties and a facing.
    ''' </summary>
    Friend Sub SleeveTieOpeningTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dTreatLen As Double = 0.0#
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        '
        LegLength = LINELENGTH(BUArmPt, BWristPt)
        ' The slit runs half the back underarm seam length.
        dTreatLen = LegLength / 2

        Call AddLineBP(BUArmPt, BWristPt)
        Call AddLineBP(FUArmPt, FWristPt)

        Call LocateMid(BWristPt, FWristPt, P0)
        ' The back edge of the opening starts 2 from the wrist midpoint and the front edge at the
        ' midpoint, leaving a gap of 2 at the wrist.
        P0Back.X = P0.X - 2
        P0Back.Y = BWristPt.Y
        P0Front.X = P0.X
        P0Front.Y = FWristPt.Y

        Call AddLineBP(BWristPt, P0Back)
        Call AddLineBP(FWristPt, P0Front)
        Call CircleMarking(BWristPt)
        Call CircleMarking(FWristPt)
        Call FilledCircleMarking(P0Back)
        Call FilledCircleMarking(P0Front)
        dpP0.X = P0.X - 1
        ' dTreatLen is used as an absolute Y, so the slit apex lies at that height in drawing
        ' coordinates, 1 toward the back of the wrist midpoint.
        dpP0.Y = dTreatLen

        dpP1.X = P0Back.X
        dpP1.Y = BWristPt.Y + 0.25
        Call AddArcBP(P0Back, dpP1, dpP0)

        dpP1.X = P0Front.X
        dpP1.Y = FWristPt.Y + 0.25
        Call AddArcBP(P0Front, dpP1, dpP0)
        '
        '   Tie facings
        '
        gdRuffleLength = gdFinWrist
        Call TaperedRuffles()

        ' The facing is 1 longer than the slit and 4 wide.
        Call RectangleTemplate(dTreatLen + 1, 4, "Sleeve Facing", 139, modLayerConstants.colArmholeBand)

    End Sub

    Friend Sub DrawSleeveTreatmentGrainlines(ByVal SlvLength As Double)

        Select Case udtStyleText.SleeveTreatment
            Case "Stepped"
                dpP0.X = 0.0#
                dpP0.Y = SlvLength - 2
                dpP1.X = dpP0.X
                ' P0 is a module field left as SleeveSteppedTreatment sets it, so this grainline
                ' is only placed right when that routine has just run.
                dpP1.Y = P0.Y + 1#
                Call DrawGrainline(dpP0, dpP1)

            Case "Tie Opening"
                dpP0.X = 1.0#
                dpP0.Y = SlvLength - 3
                dpP1.X = dpP0.X
                dpP1.Y = BWristPt.Y + 2
                Call DrawGrainline(dpP0, dpP1)

            Case Else
                ' For detachable sleeves the grainline runs from 2 below SlvLength down to
                ' SleeveShortLen plus 2 below it.
                If udtStyle.SleeveDetachable Then
                    dpP0.X = 0.0#
                    dpP0.Y = SlvLength - 2
                    dpP1.X = dpP0.X
                    dpP1.Y = SlvLength - (udtDefault.SleeveShortLen + 2)
                    Call DrawGrainline(dpP0, dpP1)

                Else
                    Select Case udtStyle.SleeveStyle
                        ' Styles 38 and 42 start the grainline 4 below SlvLength instead of 2.
                        Case 38, 42
                            dpP0.X = 0
                            dpP0.Y = SlvLength - 4
                            dpP1.X = dpP0.X
                            dpP1.Y = BWristPt.Y + 2
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = SlvLength - 2
                            dpP1.X = dpP0.X
                            dpP1.Y = BWristPt.Y + 2
                    End Select

                    Call DrawGrainline(dpP0, dpP1)
                End If
        End Select
    End Sub

    Friend Sub SleeveBackSeamInsetTreatment(ByVal SlvLength As Double, ByVal dDartLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dDeviation As Double = 0.0#
        Dim dSpan As Double = 0.0#
        Dim dLegLength As Double = 0.0#
        ' The dDartLength argument is replaced here, so the result depends only on gdDartLength.
        dDartLength = gdDartLength - 1
        '
        '   Flounce = Sleeve Len - Elbow
        '
        Select Case udtStyleText.SleeveTreatment
            Case "Back Flounce Inset"
                Call gActiveCAD.SetLayer(-1, 142)
                Call gActiveCAD.SetColor(-1, modLayerConstants.colRuffle)

                ' This uses the same half-circle sizing as the band flounce. The inner edge is pi
                ' times dDeviation long, which equals dDartLength. Example: dDartLength 6.28 gives
                ' dDeviation 2.
                dDeviation = dDartLength / 6.28318530717958 * 2
                LegLength = udtSetting.RuffleWidth

                P0Back.X = -dDeviation
                P0Back.Y = LegLength
                dpP1.X = 0
                dpP1.Y = LegLength - dDeviation
                P0Front.X = dDeviation
                P0Front.Y = LegLength

                Call AddArcBP(P0Back, dpP1, P0Front)

                Call CircleMarking(P0Back)
                Call CircleMarking(P0Front)

                ' The outer arc runs through points LegLength beyond each end of the inner half
                ' circle and LegLength below its lowest point. It is therefore concentric with the
                ' inner edge, and the flounce is RuffleWidth deep all round.
                P0.X = P0Back.X - LegLength
                P0.Y = P0Back.Y

                P1.X = P0Front.X + LegLength
                P1.Y = P0Front.Y

                dpP1.X = 0
                dpP1.Y = LegLength - dDeviation - LegLength

                Call LocatePtArc(P0, dpP1, P1, 2.0#, P2Back)
                Call LocatePtArc(P0, dpP1, P1, 1.75#, P2)
                Call LocatePtArc(P1, dpP1, P0, 2.0#, P2Front)
                Call LocatePtArc(P1, dpP1, P0, 1.75#, P3)

                Call AddArcBP(P0Back, P2, P2Back)
                Call AddArcBP(P0Front, P3, P2Front)
                Call AddArcBP(P2Back, dpP1, P2Front)

                dpP0.X = 0
                dpP0.Y = LegLength - dDeviation - 1
                dpP1.X = dpP0.X
                dpP1.Y = LegLength - dDeviation - LegLength + 1
                Call DrawGrainline(dpP0, dpP1)

                If udtSetting.SeamAll > 0 Then Call AddSeams(142, modLayerConstants.colRuffle, True)

                dpP0.X = P0Front.X + 0.25
                dpP0.Y = P0Front.Y - 1
                gsPieceName = udtStyleText.SleeveStyle & " Flounce Inset"
                Call DrawText(dpP0, 142)


                dpP0.X = 14
                dpP0.Y = 0
                Call SeparatePieces(142, dpP0)

            Case "Back Wing Inset"
                Call gActiveCAD.SetLayer(-1, 142)
                Call gActiveCAD.SetColor(-1, modLayerConstants.colRuffle)

                dLegLength = 6
                dpP0.X = 0
                dpP0.Y = dDartLength
                dpP1.X = 0
                dpP1.Y = 0
                dDeviation = INCHtoRAD(dpP0, dpP1, dLegLength)

                ' The two base corners mirror each other about the apex line, using plus and minus
                ' dDeviation.
                Call LinePt(dpP0, dpP1, dDartLength, dDeviation, P0)
                Call LinePt(dpP0, dpP1, dDartLength, -dDeviation, P1)

                Call AddLineBP(dpP0, P0)
                Call AddLineBP(dpP0, P1)
                Call AddLineBP(P0, P1)

                Call CircleMarking(dpP0)
                Call CircleMarking(P0)
                Call CircleMarking(P1)
                P2.X = dpP0.X
                P2.Y = P0.Y

                Call DrawMarkings(dpP0, P2)

                If udtSetting.SeamAll > 0 Then Call AddSeams(142, modLayerConstants.colRuffle, True)

                dpP0.X = 1
                dpP0.Y = P0.Y + 2
                gsPieceName = udtStyleText.SleeveStyle & " Wing Inset"
                Call DrawText(dpP0, 142)

                dpP0.X = 14
                dpP0.Y = 0
                Call SeparatePieces(142, dpP0)

            Case "Back Ruffle Inset"
                ' The ruffle is sized to the dart seam before TaperedRuffles draws it.
                gdRuffleLength = dDartLength
                Call TaperedRuffles()

        End Select

    End Sub

    Friend Sub SleeveDartSeamInsetTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dDeviation As Double = 0.0#
        dDartLength = gdDartLength - 1
        '
        '   Flounce = Sleeve Len - Elbow
        '
        Select Case udtStyleText.SleeveTreatment
            Case "Dart Seam Flounce"
                Call gActiveCAD.SetLayer(-1, 142)
                Call gActiveCAD.SetColor(-1, modLayerConstants.colRuffle)

                ' Sized so the half-circle inner edge, pi times dDeviation, equals dDartLength.
                ' The rest of this block matches the back flounce inset except for the final
                ' placement offset.
                dDeviation = dDartLength / 6.28318530717958 * 2
                LegLength = udtSetting.RuffleWidth

                P0Back.X = -dDeviation
                P0Back.Y = LegLength
                dpP1.X = 0
                dpP1.Y = LegLength - dDeviation
                P0Front.X = dDeviation
                P0Front.Y = LegLength

                Call AddArcBP(P0Back, dpP1, P0Front)

                Call CircleMarking(P0Back)
                Call CircleMarking(P0Front)

                P0.X = P0Back.X - LegLength
                P0.Y = P0Back.Y

                P1.X = P0Front.X + LegLength
                P1.Y = P0Front.Y

                dpP1.X = 0
                dpP1.Y = LegLength - dDeviation - LegLength

                Call LocatePtArc(P0, dpP1, P1, 2.0#, P2Back)
                Call LocatePtArc(P0, dpP1, P1, 1.75#, P2)
                Call LocatePtArc(P1, dpP1, P0, 2.0#, P2Front)
                Call LocatePtArc(P1, dpP1, P0, 1.75#, P3)

                Call AddArcBP(P0Back, P2, P2Back)
                Call AddArcBP(P0Front, P3, P2Front)
                Call AddArcBP(P2Back, dpP1, P2Front)

                dpP0.X = 0
                dpP0.Y = LegLength - dDeviation - 1
                dpP1.X = dpP0.X
                dpP1.Y = LegLength - dDeviation - LegLength + 1
                Call DrawGrainline(dpP0, dpP1)

                If udtSetting.SeamAll > 0 Then Call AddSeams(142, modLayerConstants.colRuffle, True)

                dpP0.X = P0Front.X + 0.25
                dpP0.Y = P0Front.Y - 1
                gsPieceName = udtStyleText.SleeveStyle & " Flounce Inset"
                Call DrawText(dpP0, 142)

                dpP0.X = 18
                dpP0.Y = 0
                Call SeparatePieces(142, dpP0)

            ' Any other treatment, here Dart Seam Ruffle, goes to TaperedRuffles.
            Case Else
                gdRuffleLength = dDartLength
                Call TaperedRuffles()

        End Select

    End Sub

    ''' <summary>
    ''' Cuts a band at the elbow and hangs either a ruffle or a circular flounce from its lower
    ''' edge.
    ''' </summary>
    Friend Sub SleeveBandFlounceTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dPleat As Double = 3.0#
        Dim dElbowDepth As Double = 0.0#

        ' Measured down the seam from the underarm. Example: SleeveLength 23 and SleeveElbowDepth
        ' 13 give 23 - 13 - 1 = 9.
        dElbowDepth = udtSetting.SleeveLength - udtSetting.SleeveElbowDepth - 1
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        Call Locate(FUArmPt, FWristPt, dElbowDepth, P1B)
        Call Locate(BUArmPt, BWristPt, dElbowDepth, P0B)
        ' The band's top cut sits dPleat (3) above the elbow points, so the band is 3 deep along
        ' each seam.
        Call Locate(P0B, BUArmPt, dPleat, P0Back)
        Call Locate(P1B, FUArmPt, dPleat, P0Front)

        ' Levels the cut so the upper sleeve and the band share one horizontal edge, even when the
        ' two seams differ in length.
        P0Front.Y = P0Back.Y
        Call AddLineBP(BUArmPt, P0Back)
        Call AddLineBP(FUArmPt, P0Front)
        Call AddLineBP(P0Front, P0Back)

        dpP0.X = 0
        dpP0.Y = SlvLength - 2
        dpP1.X = dpP0.X
        dpP1.Y = P0Back.Y + 1
        Call DrawGrainline(dpP0, dpP1)
        '
        '   Lower Sleeve Band
        '
        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        Call AddLineBP(P0Back, P0B)
        Call AddLineBP(P0Front, P1B)
        Call AddLineBP(P0Back, P0Front)
        Call AddLineBP(P0B, P1B)
        ' gdFinWrist is replaced here with the band's lower edge, and SleeveBandFlounce reads it
        ' to size the flounce. This line must stay before that call.
        gdFinWrist = LINELENGTH(P0B, P1B)

        dpP0.X = 0
        dpP0.Y = P0Front.Y - 0.5
        dpP1.X = dpP0.X
        dpP1.Y = P0B.Y + 0.5
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = P0B.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 121)

        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)

        dpP0.X = 0
        dpP0.Y = -3
        Call SeparatePieces(121, dpP0)
        Select Case udtStyleText.SleeveTreatment
            Case "Band with Ruffle"

                Call SleeveBandRuffle(P0B, P1B, BWristPt, FWristPt)

            Case Else
                Call SleeveBandFlounce(P0B, P1B, FUArmPt, BUArmPt)

        End Select
    End Sub

    ''' <summary>
    ''' Splits the sleeve into five chevron-edged sections between the wrist and the underarm.
    ''' </summary>
    Friend Sub SleeveChevronTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dSew As Double = 2.0#
        Dim dClear As Double = 0.0#

        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        LegLength = LINELENGTH(BUArmPt, BWristPt)
        ' The seam from wrist to underarm is split into three sewn bands of dSew and three clear
        ' gaps. Example: a leg of 18 with dSew 2 gives dClear (18 - 6) / 3 = 4. Points then fall
        ' at 2, 6, 8, 12 and 14 up the seam, leaving 4 to the underarm. A leg shorter than three
        ' times dSew makes dClear negative.
        dClear = (LegLength - (dSew * 3)) / 3
        Call Locate(BWristPt, BUArmPt, dSew, P0)
        Call Locate(FWristPt, FUArmPt, dSew, P1)
        Call LocateMid(BWristPt, FWristPt, P0Center)
        ' Each center point sits dSew above the midpoint of its seam points, and its partner
        ' another dSew higher, so every band edge forms an upward chevron.
        P0Center.Y = P0Center.Y + dSew
        P1Center.X = P0Center.X
        P1Center.Y = P0Center.Y + dSew

        Call Locate(P0, BUArmPt, dClear, P0Back)
        Call Locate(P0Back, BUArmPt, dSew, P1Back)
        Call Locate(P1, FUArmPt, dClear, P0Front)
        Call Locate(P0Front, FUArmPt, dSew, P1Front)
        Call LocateMid(P0Back, P0Front, P2Center)
        P2Center.Y = P2Center.Y + dSew
        P3Center.X = P2Center.X
        P3Center.Y = P2Center.Y + dSew

        Call Locate(P1Back, BUArmPt, dClear, P2Back)
        Call Locate(P2Back, BUArmPt, dSew, P3Back)
        Call Locate(P1Front, FUArmPt, dClear, P2Front)
        Call Locate(P2Front, FUArmPt, dSew, P3Front)
        Call LocateMid(P2Back, P2Front, P4Center)
        P4Center.Y = P4Center.Y + dSew
        P5Center.X = P4Center.X
        P5Center.Y = P4Center.Y + dSew
        '
        '   4th section
        '
        Call AddLineBP(BUArmPt, P3Back)
        Call AddLineBP(FUArmPt, P3Front)
        Call AddLineBP(P3Back, P5Center)
        Call AddLineBP(P5Center, P3Front)

        dpP0.X = P5Center.X
        dpP0.Y = SlvLength - 2
        dpP1.X = dpP0.X
        dpP1.Y = P5Center.Y

        Call DrawGrainline(dpP0, dpP1)

        ' Sections are drawn from the underarm down. Each shared edge is repeated on both
        ' neighboring layers so that every layer holds a closed piece.
        Call gActiveCAD.SetLayer(-1, 120)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colUSleeve)

        Call AddLineBP(P2Back, P3Back)
        Call AddLineBP(P2Front, P3Front)
        Call AddLineBP(P2Back, P4Center)
        Call AddLineBP(P4Center, P2Front)
        Call AddLineBP(P3Back, P5Center)
        Call AddLineBP(P5Center, P3Front)

        dpP0.X = P5Center.X
        dpP0.Y = P4Center.Y
        dpP1.X = dpP0.X
        dpP1.Y = P5Center.Y
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = P2Back.X + 1
        dpP0.Y = P3Back.Y
        gsPieceName = udtStyleText.SleeveStyle & " Section 1"
        Call DrawText(dpP0, 120)
        '
        '   3rd section
        '
        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        Call AddLineBP(P2Back, P1Back)
        Call AddLineBP(P2Front, P1Front)
        Call AddLineBP(P2Back, P4Center)
        Call AddLineBP(P4Center, P2Front)
        Call AddLineBP(P1Back, P3Center)
        Call AddLineBP(P3Center, P1Front)

        dpP0.X = P5Center.X
        dpP0.Y = P3Center.Y
        dpP1.X = dpP0.X
        dpP1.Y = P4Center.Y
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = P2Back.X + 1
        dpP0.Y = P2Back.Y - 1
        gsPieceName = udtStyleText.SleeveStyle & " Section 2"
        Call DrawText(dpP0, 121)
        '
        '   2nd section
        '
        Call gActiveCAD.SetLayer(-1, 126)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colSleeveShort)

        Call AddLineBP(P1Back, P0Back)
        Call AddLineBP(P1Front, P0Front)
        Call AddLineBP(P0Back, P2Center)
        Call AddLineBP(P2Center, P0Front)
        Call AddLineBP(P1Back, P3Center)
        Call AddLineBP(P3Center, P1Front)

        dpP0.X = P5Center.X
        dpP0.Y = P3Center.Y
        dpP1.X = dpP0.X
        dpP1.Y = P2Center.Y
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = P1Back.X + 1
        dpP0.Y = P1Back.Y
        gsPieceName = udtStyleText.SleeveStyle & " Section 3"
        Call DrawText(dpP0, 126)
        '
        '   1st Back Section 
        '
        Call gActiveCAD.SetLayer(-1, 122)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLtSleeve)

        Call AddLineBP(P0, P0Back)
        Call AddLineBP(P1, P0Front)
        Call AddLineBP(P0Back, P2Center)
        Call AddLineBP(P2Center, P0Front)
        Call AddLineBP(P0, P1Center)
        Call AddLineBP(P1Center, P1)

        dpP0.X = P5Center.X
        dpP0.Y = P2Center.Y
        dpP1.X = dpP0.X
        dpP1.Y = P1Center.Y
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = P0Back.X + 1
        dpP0.Y = P0Back.Y - 1
        gsPieceName = udtStyleText.SleeveStyle & " Section 4"
        Call DrawText(dpP0, 122)
        '
        '   1st Front Section
        '
        Call gActiveCAD.SetLayer(-1, 123)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colRtSleeve)

        Call AddLineBP(P0, BWristPt)
        Call AddLineBP(P1, FWristPt)
        Call AddLineBP(BWristPt, P0Center)
        Call AddLineBP(P0Center, FWristPt)
        Call AddLineBP(P0, P1Center)
        Call AddLineBP(P1Center, P1)

        dpP0.X = P5Center.X
        dpP0.Y = P1Center.Y
        dpP1.X = dpP0.X
        dpP1.Y = P0Center.Y
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = P0.X + 1
        dpP0.Y = P0.Y
        gsPieceName = udtStyleText.SleeveStyle & " Section 5"
        Call DrawText(dpP0, 123)

        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(120, modLayerConstants.colUSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(122, modLayerConstants.colLtSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(123, modLayerConstants.colRtSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(126, modLayerConstants.colSleeveShort, True)

        dpP0.X = 0
        ' The offsets step by 2 per layer plus SeamAll, so the five sections are placed at
        ' different heights once their allowances are added.
        dpP0.Y = -(10 + udtSetting.SeamAll)
        Call SeparatePieces(123, dpP0)
        dpP0.X = 0
        dpP0.Y = -(8 + udtSetting.SeamAll)
        Call SeparatePieces(122, dpP0)
        dpP0.X = 0
        dpP0.Y = -(6 + udtSetting.SeamAll)
        Call SeparatePieces(126, dpP0)
        dpP0.X = 0
        dpP0.Y = -(4 + udtSetting.SeamAll)
        Call SeparatePieces(121, dpP0)
        dpP0.X = 0
        dpP0.Y = -(2 + udtSetting.SeamAll)
        Call SeparatePieces(120, dpP0)

    End Sub

    Friend Sub SleeveDiamondInsetTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dDeviation As Double = 4.0#
        ' dHalfDeviation is 3 and gives the opening's half-width, while dDeviation (4) gives its
        ' half-height. Example: the diamond is 8 tall and 6 wide, centered on the cut line.
        Dim dHalfDeviation As Double = dDeviation - 1.0#
        '
        '   Upper Sleeve 
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        Call LocateMid(FWristPt, FUArmPt, P0Front)
        Call LocateMid(BWristPt, BUArmPt, P0Back)
        Call LocateMid(P0Front, P0Back, P0Center)

        P0T.X = P0Center.X
        P0T.Y = P0Center.Y + dDeviation

        P0B.X = P0Center.X
        P0B.Y = P0Center.Y - dDeviation

        P0.X = P0Center.X - dHalfDeviation
        P0.Y = P0Center.Y
        P1.X = P0Center.X + dHalfDeviation
        P1.Y = P0Center.Y


        ' The upper sleeve takes the top half of the diamond as a notch, the lower sleeve takes
        ' the bottom half, and layer 120 holds the whole diamond as the inset.
        Call AddLineBP(BUArmPt, P0Back)
        Call AddLineBP(FUArmPt, P0Front)
        Call AddLineBP(P0Back, P0)
        Call AddLineBP(P0, P0T)
        Call AddLineBP(P1, P0T)
        Call AddLineBP(P0Front, P1)

        dpP0.X = 0
        dpP0.Y = SlvLength - 2
        dpP1.X = 0
        dpP1.Y = P0T.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        Call AddLineBP(P0Back, P0)
        Call AddLineBP(P0, P0B)
        Call AddLineBP(P1, P0B)
        Call AddLineBP(P0Front, P1)

        Call AddLineBP(P0Back, BWristPt)
        Call AddLineBP(P0Front, FWristPt)
        Call AddLineBP(BWristPt, FWristPt)

        dpP0.X = P0T.X
        dpP0.Y = P0B.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FWristPt.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        Call gActiveCAD.SetLayer(-1, 120)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colUSleeve)

        Call AddLineBP(P0, P0B)
        Call AddLineBP(P1, P0B)
        Call AddLineBP(P0, P0T)
        Call AddLineBP(P1, P0T)

        dpP0.X = P0T.X
        dpP0.Y = P0T.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = P0B.Y + 1

        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 121)

        dpP0.X = P0Center.X
        dpP0.Y = P0B.Y + 4
        gsPieceName = udtStyleText.SleeveStyle & " Inset"
        Call DrawText(dpP0, 120)
        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(120, modLayerConstants.colUSleeve, True)
        dpP0.X = 0
        dpP0.Y = -(8 + udtSetting.SeamAll)
        Call SeparatePieces(121, dpP0)
        dpP0.X = 0
        dpP0.Y = -(4 + udtSetting.SeamAll)
        Call SeparatePieces(120, dpP0)

    End Sub

    ''' <summary>
    ''' Cuts the sleeve at the elbow and flares the lower piece out to a curved hem.
    ''' </summary>
    Friend Sub SleeveFlaredSlitTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dDeviation As Double = 5.0#
        Dim dPleat As Double = 0.0#
        Dim dElbowDepth As Double = 0.0#
        Dim dLegLength As Double = 0.0#

        ' SleeveLength less SleeveElbowDepth less 1, measured down the seam from the underarm.
        dElbowDepth = udtSetting.SleeveLength - udtSetting.SleeveElbowDepth - 1
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)

        Call Locate(BUArmPt, BWristPt, dElbowDepth, P0Back)
        Call Locate(FUArmPt, FWristPt, dElbowDepth, P0Front)
        ' Levels the cut at the back seam point's height.
        P0Front.Y = P0Back.Y

        ' The lower piece flares 5 past each wrist point, making its hem 10 wider than the wrist.
        P0.X = BWristPt.X - dDeviation
        P0.Y = BWristPt.Y
        P1.X = FWristPt.X + dDeviation
        P1.Y = FWristPt.Y


        Call AddLineBP(BUArmPt, P0Back)
        Call AddLineBP(FUArmPt, P0Front)
        Call AddLineBP(P0Front, P0Back)

        dpP0.X = 0
        dpP0.Y = SlvLength - 2
        dpP1.X = dpP0.X
        dpP1.Y = P0Back.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        Call LocateMid(P0Back, P0Front, P2)
        ' The upper sleeve gets a rectangle at the center and circles at the seams. The lower
        ' piece gets the opposite shapes at the same points.
        Call FilledRectangleMarking(P2)
        Call FilledCircleMarking(P0Back)
        Call FilledCircleMarking(P0Front)

        Call gActiveCAD.SetLayer(-1, 124)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colCuff)

        Call FilledRectangleMarking(P0Back)
        Call FilledRectangleMarking(P0Front)
        Call FilledCircleMarking(P2)

        Call AddLineBP(P0Back, P0)
        Call AddLineBP(P0Front, P1)
        Call AddLineBP(P0Back, P0Front)

        dpP0.X = 0
        dpP0.Y = P0.Y - 2
        ' The hem curves through a point at X 0, 2 below the flared wrist points.
        Call AddArcBP(P0, dpP0, P1)

        dpP0.X = 0
        dpP0.Y = P0Front.Y - 0.5
        dpP1.X = dpP0.X
        dpP1.Y = P0.Y + 0.5
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = P0Back.Y - 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 124)

        If udtSetting.SeamAll > 0 Then Call AddSeams(124, modLayerConstants.colCuff, True)


        dpP0.X = 0
        dpP0.Y = -3
        Call SeparatePieces(124, dpP0)

    End Sub

    ''' <summary>
    ''' Cuts a rectangular inset above the wrist of the upper sleeve. The inset is then drawn
    ''' widened on layer 121, with pleat markings or a gathers grainline.
    ''' </summary>
    Friend Sub SleeveInsetPleatsTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dClearance As Double = 1.0#
        Dim dPleat As Double = 0.0#
        '
        '   Clear sew zone
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        Call DrawSleeveTreatmentUnderarmSeams(FUArmPt, BUArmPt)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        LegLength = LINELENGTH(FUArmPt, FWristPt)
        ' The inset is a third as tall as the front underarm seam is long.
        dPleat = LegLength / 3
        ' The inset stops dClearance (1) inside each wrist corner.
        P0Front.X = FWristPt.X - dClearance
        P0Front.Y = FWristPt.Y

        P0Back.X = BWristPt.X + dClearance
        P0Back.Y = BWristPt.Y
        Call AddLineBP(BWristPt, P0Back)

        dpP0.X = P0Back.X
        dpP0.Y = P0Back.Y + dPleat
        Call AddLineBP(P0Back, dpP0)

        dpP1.X = P0Front.X
        dpP1.Y = P0Front.Y + dPleat
        Call AddLineBP(P0Front, dpP1)
        Call AddLineBP(dpP0, dpP1)
        Call AddLineBP(FWristPt, P0Front)
        '
        '   Grainline
        '
        dpP0.X = 0
        dpP0.Y = SlvLength - 2
        dpP1.X = 0
        dpP1.Y = P0Front.Y + dPleat + 1
        Call DrawGrainline(dpP0, dpP1)
        '
        '   Lower Sleeve
        '
        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        ' From here on, LegLength is the inset's own width, not the seam length.
        LegLength = LINELENGTH(P0Front, P0Back)
        '
        '   Determine Amount needed
        '
        Select Case udtStyleText.SleeveTreatment
            Case "Inset Pleats"
                ' Three pleats, each taking one PleatWidth of extra width.
                GAmount = udtSetting.PleatWidth * 3

            Case "Inset Gathers"
                ' Gathers add twice the width, so the piece becomes three times its finished
                ' width. Example: 10 becomes 30.
                GAmount = LegLength * 2

        End Select
        '
        P0Front.X = P0Front.X + GAmount

        dpP0.X = P0Back.X
        dpP0.Y = P0Back.Y + dPleat
        Call AddLineBP(P0Back, dpP0)

        dpP1.X = P0Front.X
        dpP1.Y = P0Front.Y + dPleat
        Call AddLineBP(P0Front, dpP1)
        Call AddLineBP(dpP0, dpP1)
        Call AddLineBP(P0Back, P0Front)
        '
        '   Locate Mid
        '
        Call LocateMid(P0Front, P0Back, P0Center)
        '
        Select Case udtStyleText.SleeveTreatment
            Case "Inset Pleats"

                ' Each pleat is marked by two lines PleatWidth apart, centered on the pleat
                ' center.
                P0T.X = P0Center.X + udtSetting.PleatWidth / 2
                P0T.Y = P0Front.Y + dPleat
                P0B.X = P0T.X
                P0B.Y = P0Front.Y

                Call DrawMarkings(P0T, P0B)

                P0T.X = P0Center.X - udtSetting.PleatWidth / 2
                P0B.X = P0T.X

                Call DrawMarkings(P0T, P0B)

                dpP0.X = P0Center.X
                dpP0.Y = P0T.Y
                Call DrawPleatCenter(P0Center, dpP0)
                '
                '   Locate
                '
                Call LocateMid(P0Center, P0Back, P1Center)

                P0T.X = P1Center.X + udtSetting.PleatWidth / 2
                P0T.Y = P0Front.Y + dPleat
                P0B.X = P0T.X
                P0B.Y = P0Front.Y
                Call DrawMarkings(P0T, P0B)

                P0T.X = P1Center.X - udtSetting.PleatWidth / 2
                P0B.X = P0T.X
                Call DrawMarkings(P0T, P0B)

                dpP0.X = P1Center.X
                dpP0.Y = P0T.Y
                Call DrawPleatCenter(P1Center, dpP0)
                '
                '   Locate
                '
                Call LocateMid(P0Center, P0Front, P2Center)

                P0T.X = P2Center.X + udtSetting.PleatWidth / 2
                P0T.Y = P0Front.Y + dPleat
                P0B.X = P0T.X
                P0B.Y = P0Front.Y
                Call DrawMarkings(P0T, P0B)

                P0T.X = P2Center.X - udtSetting.PleatWidth / 2
                P0B.X = P0T.X
                Call DrawMarkings(P0T, P0B)

                dpP0.X = P2Center.X
                dpP0.Y = P0T.Y
                Call DrawPleatCenter(P2Center, dpP0)


        End Select
        '
        Select Case udtStyleText.SleeveTreatment
            Case "Inset Gathers"
                dpP0.X = P0Center.X
                dpP0.Y = P0Front.Y + dPleat - 1
                dpP1.X = dpP0.X
                dpP1.Y = BWristPt.Y + 1

                Call DrawGrainline(dpP0, dpP1)

        End Select

        dpP0.X = P0Back.X + 2
        dpP0.Y = P0Back.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Inset Section"
        Call DrawText(dpP0, 121)
        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)

        ' This piece is moved sideways, 8 past the front wrist, rather than down like the other
        ' treatments.
        dpP0.X = FWristPt.X + 8
        dpP0.Y = 0
        Call SeparatePieces(121, dpP0)


    End Sub

    ''' <summary>
    ''' Cuts the sleeve at mid-seam, then adds a gathered lower sleeve and a binding strip below the
    ''' wrist.
    ''' </summary>
    Friend Sub SleeveLowPuffTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dSew As Double = 2.0#
        '
        '   Cuff
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        Call LocateMid(FWristPt, FUArmPt, P0Front)
        Call LocateMid(BWristPt, BUArmPt, P0Back)
        Call LocateMid(P0Front, P0Back, P0Center)
        ' Levels the cut line at the back midpoint's height.
        P0Front.Y = P0Back.Y

        Call AddLineBP(BUArmPt, P0Back)
        Call AddLineBP(FUArmPt, P0Front)
        Call AddLineBP(P0Front, P0Back)

        dpP0.X = P0Center.X
        dpP0.Y = SlvLength - 2
        dpP1.X = dpP0.X
        dpP1.Y = P0Center.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        LegLength = LINELENGTH(P0Front, P0Back)
        GAmount = LegLength * 2
        '
        '   Cuff Strip
        '
        Call gActiveCAD.SetLayer(-1, 124)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colCuff)

        dpP0.X = BWristPt.X
        ' The binding is a strip dSew (2) deep below the wrist line.
        dpP0.Y = BWristPt.Y - dSew
        dpP1.X = FWristPt.X
        dpP1.Y = FWristPt.Y - dSew

        Call AddLineBP(BWristPt, FWristPt)
        Call AddLineBP(BWristPt, dpP0)
        Call AddLineBP(dpP0, dpP1)
        Call AddLineBP(FWristPt, dpP1)

        dpP0.X = P0Center.X - 1 / 2
        dpP0.Y = BWristPt.Y - 1
        dpP1.X = P0Center.X + 1
        dpP1.Y = dpP0.Y

        ' The binding gets a bias grainline rather than a straight one.
        Call DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
        '
        '   Lower Sleeve
        '
        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        ' Both top corners move 1 up the seams toward the underarm, adding 1 above the cut line to
        ' the lower sleeve.
        Call Locate(P0Back, BUArmPt, 1.0#, P0Back)
        Call Locate(P0Front, FUArmPt, 1.0#, P0Front)
        ' The front side moves out by twice the cut width, so the lower sleeve is three times as
        ' wide at top and wrist, for gathering into the binding. Example: a cut width of 10 gives
        ' a 30-wide piece.
        P0Front.X = P0Front.X + GAmount
        FWristPt.X = FWristPt.X + GAmount

        Call AddLineBP(P0Back, BWristPt)
        Call AddLineBP(P0Front, FWristPt)
        Call AddLineBP(P0Back, P0Front)
        Call AddLineBP(BWristPt, FWristPt)
        '
        dpP0.X = P0Center.X
        dpP0.Y = P0Center.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FWristPt.Y + 2
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 121)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y - 0.25
        gsPieceName = udtStyleText.SleeveStyle & " Binding"
        Call DrawText(dpP0, 124)

        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(124, modLayerConstants.colCuff, True)


        dpP0.X = 0
        dpP0.Y = -4
        Call SeparatePieces(121, dpP0)
        dpP0.X = 0
        dpP0.Y = -7
        Call SeparatePieces(124, dpP0)

    End Sub

    Friend Sub SleevePointedTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dDeviation As Double = 4.0#
        Dim dHalfDeviation As Double = dDeviation - 1.0#
        '
        '   Upper Sleeve 
        '
        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        Call LocateMid(FWristPt, FUArmPt, P0Front)
        Call LocateMid(BWristPt, BUArmPt, P0Back)
        Call LocateMid(P0Front, P0Back, P0Center)

        P0B.X = P0Center.X
        P0B.Y = P0Center.Y - dDeviation

        P0.X = P0Center.X - dHalfDeviation
        P0.Y = P0Center.Y
        P1.X = P0Center.X + dHalfDeviation
        P1.Y = P0Center.Y

        Call AddLineBP(BUArmPt, P0Back)
        Call AddLineBP(FUArmPt, P0Front)

        ' Only the downward point is used. The upper and lower edges are drawn the same way so the
        ' two pieces fit together.
        Select Case udtStyleText.SleeveTreatment
            Case "Rounded"
                Call AddLineBP(P0Back, P0)
                Call AddArcBP(P0, P0B, P1)
                Call AddLineBP(P0Front, P1)

            Case Else
                Call AddLineBP(P0Back, P0)
                Call AddLineBP(P0, P0B)
                Call AddLineBP(P1, P0B)
                Call AddLineBP(P0Front, P1)

        End Select

        dpP0.X = 0
        dpP0.Y = SlvLength - 2
        dpP1.X = 0
        dpP1.Y = P0Back.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        Select Case udtStyleText.SleeveTreatment
            Case "Rounded"
                Call AddLineBP(P0Back, P0)
                Call AddArcBP(P0, P0B, P1)
                Call AddLineBP(P0Front, P1)

            Case Else
                Call AddLineBP(P0Back, P0)
                Call AddLineBP(P0, P0B)
                Call AddLineBP(P1, P0B)
                Call AddLineBP(P0Front, P1)

        End Select

        Call AddLineBP(P0Back, BWristPt)
        Call AddLineBP(P0Front, FWristPt)
        Call AddLineBP(BWristPt, FWristPt)

        dpP0.X = P0B.X
        dpP0.Y = P0B.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FWristPt.Y + 1

        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 121)

        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)

        dpP0.X = 0
        dpP0.Y = -(4 + udtSetting.SeamAll)
        Call SeparatePieces(121, dpP0)
    End Sub

    ''' <summary>
    ''' Splits the sleeve 2 above the wrist with a symmetric stepped edge rising to a peak at the
    ''' center.
    ''' </summary>
    Friend Sub SleeveSteppedTreatment(ByVal SlvLength As Double, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dStepDist As Double = 0.0#

        Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)
        '
        Call Locate(FWristPt, FUArmPt, 2.0#, P0Front)
        Call Locate(BWristPt, BUArmPt, 2.0#, P0Back)

        LegLength = LINELENGTH(P0Front, P0Back)
        ' Six steps span the width. Each stepped edge moves half a step plus two full steps
        ' sideways and drops three steps. Example: a width of 12 gives a step of 2. P0 then sits 6
        ' above the center, and P6 ends level with the center and 5 to the side, leaving the last
        ' segment to reach the seam line about 6 out.
        dStepDist = LegLength / 6
        Call LocateMid(P0Front, P0Back, P0Center)
        P0.X = P0Center.X
        P0.Y = P0Center.Y + (dStepDist * 3)
        P1.X = P0Center.X - dStepDist / 2
        P1.Y = P0.Y
        P2.X = P1.X
        P2.Y = P1.Y - dStepDist
        P3.X = P2.X - dStepDist
        P3.Y = P2.Y
        P4.X = P3.X
        P4.Y = P3.Y - dStepDist
        P5.X = P4.X - dStepDist
        P5.Y = P4.Y
        P6.X = P5.X
        P6.Y = P5.Y - dStepDist

        ' The same stepped edges are drawn here on layer 119 and again below on layer 121. Each
        ' piece needs its own closed outline before SeparatePieces moves layer 121 away.
        Call gActiveCAD.SetLayer(-1, 119)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colSleeve)
        Call AddLineBP(P0, P1)
        Call AddLineBP(P1, P2)
        Call AddLineBP(P2, P3)
        Call AddLineBP(P3, P4)
        Call AddLineBP(P4, P5)
        Call AddLineBP(P5, P6)
        Call AddLineBP(P6, P0Back)
        Call AddLineBP(BUArmPt, P0Back)

        P0.X = P0Center.X
        P0.Y = P0Center.Y + (dStepDist * 3)
        P1.X = P0Center.X + dStepDist / 2
        P1.Y = P0.Y
        P2.X = P1.X
        P2.Y = P1.Y - dStepDist
        P3.X = P2.X + dStepDist
        P3.Y = P2.Y
        P4.X = P3.X
        P4.Y = P3.Y - dStepDist
        P5.X = P4.X + dStepDist
        P5.Y = P4.Y
        P6.X = P5.X
        P6.Y = P5.Y - dStepDist

        Call AddLineBP(P0, P1)
        Call AddLineBP(P1, P2)
        Call AddLineBP(P2, P3)
        Call AddLineBP(P3, P4)
        Call AddLineBP(P4, P5)
        Call AddLineBP(P5, P6)
        Call AddLineBP(P6, P0Front)
        Call AddLineBP(FUArmPt, P0Front)
        '
        '   Lower Sleeve
        '
        Call gActiveCAD.SetLayer(-1, 121)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colLSleeve)

        ' The step points are rebuilt from P0Center because the front-side pass above overwrote P0
        ' to P6.
        P0.X = P0Center.X
        P0.Y = P0Center.Y + (dStepDist * 3)
        P1.X = P0Center.X - dStepDist / 2
        P1.Y = P0.Y
        P2.X = P1.X
        P2.Y = P1.Y - dStepDist
        P3.X = P2.X - dStepDist
        P3.Y = P2.Y
        P4.X = P3.X
        P4.Y = P3.Y - dStepDist
        P5.X = P4.X - dStepDist
        P5.Y = P4.Y
        P6.X = P5.X
        P6.Y = P5.Y - dStepDist

        Call AddLineBP(P0, P1)
        Call AddLineBP(P1, P2)
        Call AddLineBP(P2, P3)
        Call AddLineBP(P3, P4)
        Call AddLineBP(P4, P5)
        Call AddLineBP(P5, P6)
        Call AddLineBP(P6, P0Back)

        P0.X = P0Center.X
        P0.Y = P0Center.Y + (dStepDist * 3)
        P1.X = P0Center.X + dStepDist / 2
        P1.Y = P0.Y
        P2.X = P1.X
        P2.Y = P1.Y - dStepDist
        P3.X = P2.X + dStepDist
        P3.Y = P2.Y
        P4.X = P3.X
        P4.Y = P3.Y - dStepDist
        P5.X = P4.X + dStepDist
        P5.Y = P4.Y
        P6.X = P5.X
        P6.Y = P5.Y - dStepDist

        Call AddLineBP(P0, P1)
        Call AddLineBP(P1, P2)
        Call AddLineBP(P2, P3)
        Call AddLineBP(P3, P4)
        Call AddLineBP(P4, P5)
        Call AddLineBP(P5, P6)
        Call AddLineBP(P6, P0Front)

        Call AddLineBP(P0Back, BWristPt)
        Call AddLineBP(P0Front, FWristPt)
        Call AddLineBP(BWristPt, FWristPt)
        '
        '   Grainline
        '
        dpP0.X = P0Center.X
        dpP0.Y = P0.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FWristPt.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
        Call DrawText(dpP0, 121)
        If udtSetting.SeamAll > 0 Then Call AddSeams(121, modLayerConstants.colLSleeve, True)

        dpP0.X = 0
        dpP0.Y = -5
        Call SeparatePieces(121, dpP0)

    End Sub

    Friend Sub SleeveBandRuffle(ByVal P0Back As Point2d, ByVal P0Front As Point2d, ByVal BWristPt As Point2d, ByVal FWristPt As Point2d)
        '
        '   Cuff
        '
        Call gActiveCAD.SetLayer(-1, 124)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colCuff)

        LegLength = LINELENGTH(P0Back, P0Front)
        GAmount = LegLength * 2
        ' Adding twice the band edge to the front end gives a ruffle strip three times that
        ' length, for gathering. Example: an edge of 10 becomes a strip of 30.
        P0Front.X = P0Front.X + GAmount
        FWristPt.X = P0Front.X
        BWristPt.X = P0Back.X

        Call AddLineBP(P0Back, BWristPt)
        Call AddLineBP(P0Front, FWristPt)
        Call AddLineBP(P0Back, P0Front)
        Call AddLineBP(BWristPt, FWristPt)

        dpP0.X = 1
        dpP0.Y = P0Back.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = FWristPt.Y + 2
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = BWristPt.X + 2
        dpP0.Y = BWristPt.Y + 2
        gsPieceName = udtStyleText.SleeveStyle & " Sleeve Ruffle"
        Call DrawText(dpP0, 124)

        If udtSetting.SeamAll > 0 Then Call AddSeams(124, modLayerConstants.colCuff, True)

        dpP0.X = 0
        dpP0.Y = -6
        Call SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the flounce as a curved band whose inner edge matches gdFinWrist.
    ''' </summary>
    Friend Sub SleeveBandFlounce(ByVal P0B As Point2d, ByVal P1B As Point2d, ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)
        Dim dFlounce As Double = 0.0#

        Call gActiveCAD.SetLayer(-1, 124)
        Call gActiveCAD.SetColor(-1, modLayerConstants.colCuff)

        ' The inner edge is a half circle of radius dFlounce, and a half circle is pi times its
        ' radius long. Dividing the wrist by pi makes that edge exactly gdFinWrist long. Example:
        ' gdFinWrist 9.42 gives dFlounce 3, and pi times 3 is 9.42 again.
        dFlounce = gdFinWrist / 6.28318530717958 * 2
        ' The flounce takes the rest of the sleeve length below the band's lower edge.
        LegLength = udtSetting.SleeveLength - LINELENGTH(BUArmPt, P0B)

        P0Back.X = -dFlounce
        P0Back.Y = LegLength
        dpP1.X = 0
        dpP1.Y = LegLength - dFlounce
        P0Front.X = dFlounce
        P0Front.Y = LegLength
        Call AddArcBP(P0Back, dpP1, P0Front)

        ' This point only sets a direction, rising 6 for every LegLength outward. Locate then
        ' trims the side edge to exactly LegLength.
        P0B.X = P0Back.X - LegLength
        P0B.Y = P0Back.Y + 6
        Call Locate(P0Back, P0B, LegLength, P0B)
        Call AddLineBP(P0Back, P0B)

        P1B.X = P0Front.X + LegLength
        P1B.Y = P0Front.Y + 6
        Call Locate(P0Front, P1B, LegLength, P1B)
        Call AddLineBP(P0Front, P1B)

        dpP1.X = 0
        ' The outer arc's lowest point is LegLength below the inner one, so the flounce is
        ' LegLength deep at its center.
        dpP1.Y = LegLength - dFlounce - LegLength
        Call AddArcBP(P0B, dpP1, P1B)

        dpP0.X = 0
        dpP0.Y = LegLength - dFlounce - 1
        dpP1.X = dpP0.X
        dpP1.Y = LegLength - dFlounce - LegLength + 1
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = LegLength - dFlounce - 2
        gsPieceName = udtStyleText.SleeveStyle & " Flounce"
        Call DrawText(dpP0, 124)

        If udtSetting.SeamAll > 0 Then Call AddSeams(124, modLayerConstants.colCuff, True)

        dpP0.X = 0
        dpP0.Y = -8
        Call SeparatePieces(124, dpP0)

    End Sub

    ''' <summary>
    ''' Reads BWristPt and FWristPt, so GetWristPts must have run first.
    ''' </summary>
    Friend Sub DrawSleeveTreatmentUnderarmSeams(ByVal FUArmPt As Point2d, ByVal BUArmPt As Point2d)

        Select Case udtStyle.SleeveSeam

            Case 3
                ' With SleeveSeam 3, each underarm seam is an arc through a point 0.25 above its
                ' wrist point instead of a straight line.
                dpP1.X = BWristPt.X
                dpP1.Y = BWristPt.Y + 0.25
                Call AddArcBP(BUArmPt, dpP1, BWristPt)
                dpP1.X = FWristPt.X
                dpP1.Y = FWristPt.Y + 0.25
                Call AddArcBP(FUArmPt, dpP1, FWristPt)

            Case Else
                Call AddLineBP(BUArmPt, BWristPt)
                Call AddLineBP(FUArmPt, FWristPt)

        End Select

    End Sub

End Module
