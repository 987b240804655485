' Drafts sleeve pattern pieces into the active CAD drawing: a fitted set-in sleeve, a caftan
' sleeve and a mock two-piece sleeve. The fitted and mock sleeves share one flow. They read the
' front and back caplines and a cap-height factor, derive the cap height and the front and back
' bicep half-widths, then place underarm and elbow points. Next they draw the cap as arcs and
' lines while summing the segment lengths into gdFCapLength and gdBCapLength, and finish with
' notches, a label and optional seam allowance. Working points sit in module-level fields shared
' by every routine, so one routine can read what another left behind.
Option Strict Off
Option Explicit On
Partial Module modSleeves

    Dim bReturnVal As Boolean = False        'Official Point

    Dim XOffset As Double

    'Draw lines
    Dim Ph0 As modStructures.Point2d
    Dim Ph1 As modStructures.Point2d
    Dim Ph2 As modStructures.Point2d
    Dim Ph3 As modStructures.Point2d
    Dim Ph4 As modStructures.Point2d
    'Mock wrist seam
    Dim MidWrist As modStructures.Point2d
    Dim FCapInt As modStructures.Point2d
    Dim BCapInt As modStructures.Point2d
    Dim FCapUnderInt As modStructures.Point2d
    Dim BCapUnderInt As modStructures.Point2d
    Dim FElbowUnderInt As modStructures.Point2d
    Dim BElbowUnderInt As modStructures.Point2d
    Dim FWristUnderInt As modStructures.Point2d
    Dim BWristUnderInt As modStructures.Point2d
    Dim BUarmLength1 As Double
    Dim BUarmLength2 As Double
    'Historic Dimensions
    Dim MidBBicep As modStructures.Point2d
    Dim MidFBicep As modStructures.Point2d
    Dim MidBElbow As modStructures.Point2d
    Dim MidFElbow As modStructures.Point2d
    Dim TopNotch As modStructures.Point2d
    Dim UpperBCap1 As Double
    Dim UpperBCap2 As Double

    Dim ScalePoint As modStructures.Point2d


    Dim Pivot1 As modStructures.Point2d
    Dim Pivot2 As modStructures.Point2d
    Dim Pivot3 As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim DartBottom As modStructures.Point2d

    Dim MidHem As modStructures.Point2d


    Dim CapLength As Double
    Dim ArmLength As Double
    Dim FVOffset As Double
    Dim dAngle As Double

    Dim PtA As modStructures.Point2d
    Dim PtB As modStructures.Point2d
    Dim PtD As modStructures.Point2d
    Dim PtC As modStructures.Point2d

    ''' <summary>
    ''' Cap1 to Cap5 are filled by FittedSleeve and read again by GetSleeveCapLength, so their
    ''' values persist between calls and depend on which sleeve was drafted last.
    ''' </summary>
    Dim Cap1 As modStructures.Point2d
    Dim Cap2 As modStructures.Point2d
    Dim Cap3 As modStructures.Point2d
    Dim Cap4 As modStructures.Point2d
    Dim Cap5 As modStructures.Point2d
    Dim Cap6 As modStructures.Point2d

    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d

    Dim Gathers As Double
    Dim GAmount As Double
    Dim CapHeight As Double
    Dim DartAngle As Double
    Dim LegLength As Double
    'Mock Set in Sleeve
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d

#Region "Sleeves"

    Friend Sub FittedSleeve()
        Try

            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the average capline scaled by the CapHeight factor plus a style
            ' allowance. For example, caplines 9 and 8.5 with factor 0.5 and no allowance give
            ' 4.375, which is over 4, so the shirt-sleeve flag is cleared.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then
                gbShirtSleeve = True
            Else
                gbShirtSleeve = False
            End If

            ' Each capline is treated as the hypotenuse from cap top to underarm, with Cap as the
            ' vertical leg, so the horizontal leg is the bicep half-width. For example, capline 8
            ' and Cap 4.8 give sqrt(64 - 23.04) = 6.4. If Cap exceeds the capline, Math.Sqrt
            ' returns NaN.
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Elbow width is capped just under the measured bicep when the drafted bicep is
            ' larger; otherwise it is a quarter inch under the drafted bicep. It is used only to
            ' place PtB.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            ' CenterBicep is the midpoint between the back underarm at -BBicep and the front
            ' underarm at FBicep. For example, BBicep 7 and FBicep 6 give -(7 - 6.5) = -0.5.
            CenterBicep = -(BBicep - (Bicep / 2))
            ' The elbow line sits SleeveElbowDepth below the underarm line.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' X is negative toward the back and positive toward the front, with the cap top at X =
            ' 0. Y rises toward the cap, so the underarm line is at UArmLength and the cap top at
            ' SlvLength.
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

            ' Cap2 comes from where line PtA-PtB meets line PtC-PtD, and is then moved a quarter
            ' inch by Locate relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' Front guide points mirror the back ones, but the front uses 3/4 of FBicep and a
            ' FBicep/4 distance where the back uses 7/8 and BBicep/8.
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
            DrawMarkings(FUarmPt, BUArmPt)

            Select Case udtStyle.ArmholeType
                ' For armhole types 1 and 2 each half of the cap is an underarm arc, a straight
                ' line and a top arc. The segment lengths are summed so the cap can be compared
                ' with the armhole.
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

                    ' The front marking uses the same offset rule as the back one, counting the
                    ' underarm arc FCap3 before moving along from Cap4 toward Cap5.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)


                    FilledRectangleMarking(dpP1)

                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    ' A single arc spans the whole cap, so half of its length goes to the front and
                    ' half to the back.
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    gdBCapLength = gdFCapLength

            End Select
            ' The top notch is a 0.25-long vertical mark placed CapDiff toward the back of the cap
            ' top.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            ' XOffset is a shared field, so it is reset here before the treatment routine reads
            ' it.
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
                ' FWristPt is not set in this routine, so the label position depends on the value
                ' left by the earlier drawing steps.
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
                DrawText(dpP0, 126)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(126, colSleeveShort, True)
                End If
                dpP0.X = 0
                dpP0.Y = -5
                ' The lower sleeve on layer 126 is handed to SeparatePieces with offset point (0,
                ' -5).
                SeparatePieces(126, dpP0)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the fitted-sleeve cap lengths without drawing anything. It needs Cap1, Cap3,
    ''' Cap4, Cap5, BUArmPt, FUarmPt and SlvLength already set by FittedSleeve, and its arc and line
    ''' arguments match the drawing calls there so the totals agree.
    ''' </summary>
    Private Sub GetSleeveCapLength()
        'Upper Armhole
        dpP1.X = BUArmPt.X + 0.25
        dpP1.Y = BUArmPt.Y
        BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
        BCap2 = LINELENGTH(Cap1, Cap3)
        dpP0.X = 0
        dpP0.Y = SlvLength
        dpP1.X = -0.25
        dpP1.Y = SlvLength
        BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
        gdBCapLength = BCap1 + BCap2 + BCap3

        dpP0.X = 0
        dpP0.Y = SlvLength
        dpP1.X = 0.25
        dpP1.Y = SlvLength
        FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
        FCap2 = LINELENGTH(Cap4, Cap5)
        dpP1.X = FUarmPt.X - 0.25
        dpP1.Y = FUarmPt.Y
        FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
        gdFCapLength = FCap1 + FCap2 + FCap3
    End Sub
    ''' <summary>
    ''' Drafts a caftan sleeve lying sideways from the center line at X = 0. It has a straight top
    ''' edge, a straight hem edge, and a curved underarm running back to the center line at
    ''' -FinLength. No error handler wraps this routine.
    ''' </summary>
    Friend Sub CaftanSleeve()
        Dim dPt1 As New modStructures.Point2d
        Dim dPt2 As New modStructures.Point2d
        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        dPt1.X = 0
        dPt1.Y = gdpFShldPt.Y
        dPt2.X = 0
        dPt2.Y = -udtSetting.FinLength
        ' Add in Center Back Seamline.

        SlvLength = udtSetting.SleeveLength - gdFShLth

        AddLineBP(dPt1, dPt2)

        dpP1.X = -SlvLength
        dpP1.Y = dPt1.Y
        AddLineBP(dPt1, dpP1)

        dpP0.X = -SlvLength
        dpP0.Y = dPt1.Y
        dpP1.X = -SlvLength
        ' The hem edge drops half the hem circumference from the top edge.
        dpP1.Y = dPt1.Y - (udtSetting.SleeveHemCir / 2)

        AddLineBP(dpP0, dpP1)

        dpP0.X = -SlvLength
        dpP0.Y = dPt1.Y - (udtSetting.SleeveHemCir / 2)
        dpP1.X = -(SlvLength - 0.25)
        dpP1.Y = dPt1.Y - (udtSetting.SleeveHemCir / 2)
        dpP2.X = -(SlvLength - (SlvLength / 2))
        ' The underarm curve ends halfway along the sleeve, a further SlvLength/3 below the hem
        ' edge. With a hem of 16 and SlvLength 19, that point is 8 + 6.33 = 14.33 below the top
        ' edge.
        dpP2.Y = dPt1.Y - ((udtSetting.SleeveHemCir / 2) + (SlvLength / 3))


        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(SlvLength - (SlvLength / 2))
        dpP0.Y = dPt1.Y - ((udtSetting.SleeveHemCir / 2) + (SlvLength / 3))
        AddLineBP(dpP0, dPt2)

        dpP0.X = -3
        dpP0.Y = dPt1.Y - 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)

        If udtSetting.SeamAll > 0 Then
            AddSeams(119, colSleeve, True)
        End If
    End Sub
    ''' <summary>
    ''' Drafts a mock two-piece sleeve using the same cap and bicep derivation as FittedSleeve, but
    ''' the cap top is Cap above the underarm line with no shoulder height added. A back seam starts
    ''' a third of the way up the back cap, and a mirrored point beyond the front underarm carries
    ''' the front seam down to the wrist.
    ''' </summary>
    Friend Sub MockTwoPcSleeve()
        Dim FWristSeam As modStructures.Point2d
        Dim BWristSeam As modStructures.Point2d
        Dim CapHtDiff As Double = 0#
        Dim CenterCap As modStructures.Point2d

        Try
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            If Cap <= 4 Then
                gbShirtSleeve = True
            Else
                gbShirtSleeve = False
            End If

            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            dHalfWrist = udtSetting.SleeveHemCir / 2

            'Draw Sleeve Cap
            Cap0.X = 0
            Cap0.Y = SlvLength

            'add bottom wrist
            LegLength = LINELENGTH(BUArmPt, Cap0)
            ' FWristSeam is placed a third of the straight back-underarm-to-cap-top distance along
            ' from BUArmPt, and the back seam line drops straight from it.
            Locate(BUArmPt, Cap0, LegLength / 3, FWristSeam)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            ' BCap1 is only measured, not drawn. The cap length counts the part below the seam
            ' point while the drawn outline leaves the cap at FWristSeam.
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, FWristSeam)

            'Upper Armhole
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(Cap0, dpP1, FWristSeam)
            BCap2 = LENGTHOFARC(Cap0, dpP1, FWristSeam)
            gdBCapLength = BCap1 + BCap2

            ' CapHtDiff is the horizontal inset of the back seam point from the back underarm. It
            ' is reused to place CenterCap the same distance outward past the front underarm, at
            ' the same height.
            CapHtDiff = Math.Abs(BUArmPt.X - FWristSeam.X)


            dpP1.X = 0.25
            dpP1.Y = SlvLength
            ' The front cap is split at the midpoint of cap top and front underarm, and each half
            ' is drawn as its own arc.
            LocateMid(Cap0, FUarmPt, Cap1)
            AddArcBP(Cap0, dpP1, Cap1)

            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap1)

            dpP2.X = FUarmPt.X - (0.25)
            dpP2.Y = FUarmPt.Y
            AddArcBP(Cap1, dpP2, FUarmPt)
            FCap2 = LENGTHOFARC(Cap1, dpP2, FUarmPt)
            gdFCapLength = FCap1 + FCap2
            'add bottom wrist
            CenterCap.X = FUarmPt.X + CapHtDiff
            CenterCap.Y = FWristSeam.Y

            dpP1.X = FUarmPt.X + 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(FUarmPt, dpP1, CenterCap)


            BWristPt.X = CenterBicep - dHalfWrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + dHalfWrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'Locate the real wrist points
            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            gdFinWrist = LINELENGTH(BWristPt, FWristPt)

            BWristSeam.X = FWristSeam.X
            BWristSeam.Y = BWristPt.Y
            AddLineBP(FWristSeam, BWristSeam)
            AddLineBP(CenterCap, FWristPt)

            dpP1.X = 2
            dpP1.Y = FWristPt.Y + 0.25
            dpP2.X = 0
            dpP2.Y = FWristPt.Y
            AddArcBP(FWristPt, dpP1, dpP2)
            ' The final wrist width is the sum of the front and back wrist arcs, both ending at X
            ' = 0 on the wrist line. This replaces the straight-line value set earlier.
            gdFinWrist = LENGTHOFARC(FWristPt, dpP1, dpP2)

            dpP0.X = BWristSeam.X
            dpP0.Y = FWristPt.Y
            dpP1.X = -2
            dpP1.Y = FWristPt.Y - 0.25
            dpP2.X = 0
            dpP2.Y = FWristPt.Y
            AddArcBP(BWristSeam, dpP1, dpP2)
            gdFinWrist = gdFinWrist + LENGTHOFARC(BWristSeam, dpP1, dpP2)


            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            ' The grainline runs down X = 0 from 2 below the cap top to 1 above the wrist.
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If
            ' Cuff style 20 adds a facing built from the back seam foot, the front wrist point and
            ' the front seam point.
            If udtStyle.SleeveCuff = 20 Then
                HistoricKirtleSleeveFacing(BWristSeam, FWristPt, CenterCap)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

End Module
