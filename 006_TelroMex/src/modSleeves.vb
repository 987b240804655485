Module modSleeves
    Dim Ph0 As Point2d
    Dim Ph1 As Point2d
    Dim Ph2 As Point2d
    Dim Ph3 As Point2d
    Dim Ph4 As Point2d
    Dim BUArmLength As Double
    Dim MidWrist As Point2d
    Dim FCapInt As Point2d
    Dim BCapInt As Point2d
    Dim FCapUnderInt As Point2d
    Dim BCapUnderInt As Point2d
    Dim FElbowUnderInt As Point2d
    Dim BElbowUnderInt As Point2d
    Dim FWristUnderInt As Point2d
    Dim BWristUnderInt As Point2d
    Dim BUarmLength1 As Double
    Dim BUarmLength2 As Double
    Dim MidBBicep As Point2d
    Dim MidFBicep As Point2d
    Dim MidBElbow As Point2d
    Dim MidFElbow As Point2d
    Dim TopNotch As Point2d
    Dim UpperBCap1 As Double
    Dim UpperBCap2 As Double
    Dim UpperBCap3 As Double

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
    Dim CapLength As Double
    Dim ArmLength As Double
    Dim CapDiff As Double
    Dim FVOffset As Double
    Dim dAngle As Double
    Dim SlvLength As Double
    Dim Distance As Double
    Dim BCapline As Double
    Dim FCapline As Double
    Dim FBicep As Double
    Dim BBicep As Double
    Dim Bicep As Double
    Dim Cap As Double
    Dim BBicep4 As Double
    Dim Fbicep4 As Double
    Dim Bbicep8 As Double
    Dim FBicep8 As Double
    Dim BBicep16 As Double
    Dim FBicep16 As Double
    Dim BElbow As Double
    Dim FElbow As Double
    Dim BElbow2 As Double
    Dim FElbow2 As Double
    Dim BElbow4 As Double
    Dim FElbow4 As Double
    Dim Elbow As Double
    Dim Elbow2 As Double
    Dim Elbow4 As Double
    Dim Wrist As Double
    Dim ShldElbow As Double
    Dim CenterBicep As Double
    Dim FBicep2 As Double
    Dim BBicep2 As Double
    Dim ElbowCir As Double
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

    '****************************************************************
    'Name:      FittedSleeve
    'Input:     None
    'Output:    None
    'Purpose:   Draw a classic sleeve style adding details based on
    '           the style default settings
    'Date:      09/09/2007
    'Comments:  10/23/2007 Re-Wrote to fix classic sleeve 
    '            angles and work for FG classsic sleeve
    '-----------------------------------------------------------------
    '
    '  P5-------P4
    '  I            I       I      I
    '  I            I       I      I
    '  I            I       I      I
    '  1            I       I      I
    '  I            I P2           I
    '  P1          I      I     I
    ' P2I  I      I       I     I
    ' I      I  I      I      I
    ' I      I       I       I
    ' I      I       I 
    ' I      I           I
    ' I          I          I
    ' I       I          I
    ' I     P0           I
    ' I                        I
    '
    '****************************************************************
    '

    Friend Sub FittedSleeve()
        ' Any exception goes to GeneralError with this routine's name, and drawing stops at that
        ' step. Lines already added stay in place.
        Try
            ' ****************************************************************************************************
            'Get the Sleeve address
            ' ****************************************************************************************************
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            ' ****************************************************************************************************
            'Get the average sleeve cap length
            ' ****************************************************************************************************
            Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
            ' Cap is the average capline times the height fraction, plus the style's extra cap
            ' height. For example, caplines 9 and 10 with CapHeight 0.5 and no extra give Cap
            ' 4.75, which is over 4, so gbShirtSleeve is False.
            If Cap <= 4.0# Then gbShirtSleeve = True Else gbShirtSleeve = False

            ' ****************************************************************************************************
            'Get the sleeve length
            ' ****************************************************************************************************
            udtSetting.SleeveLength = udtMeas.ShWrist - Cap

            ' ****************************************************************************************************
            'Get the bicep width
            ' ****************************************************************************************************
            BBicep = System.Math.Sqrt((BCapline ^ 2 - (Cap ^ 2)))
            ' Each bicep half is the flat leg of a right triangle with the capline as hypotenuse
            ' and Cap as height. For example, capline 10 and Cap 6 give 8. If Cap exceeds a
            ' capline, Math.Sqrt returns NaN instead of raising an error.
            FBicep = System.Math.Sqrt((FCapline ^ 2 - (Cap ^ 2)))
            Bicep = BBicep + FBicep

            ' ****************************************************************************************************
            'Get the elbow circumference or wrist
            ' ****************************************************************************************************
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25

            ' The elbow halves come from the setting, so they sit evenly about x = 0, not about
            ' CenterBicep. The Elbow value above only feeds PtB.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' ****************************************************************************************************
            'Get the full sleeve length and upper arm length
            ' ****************************************************************************************************
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength

            'State of the x axis for the bicep
            CenterBicep = -(BBicep - Bicep / 2)

            'Get the length from the shoulder to the bottom of the elbow
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            '**********************************************************************
            'Draw the markings and the dimensions
            '**********************************************************************
            gActiveCAD.SetLayer(-1, 34)
            ' Layer 34 matches the piece number passed to DrawText and AddSeams.
            gActiveCAD.SetColor(-1, colSleeve)

            'Get the point for the ease calculations
            dpP0.X = -(BBicep - BBicep / 8)
            ' dpP0 and dpP1 are shared module fields that the hem routine also overwrites. Each
            ' block therefore sets both coordinates before use.
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Next find Cap2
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

            'Next find Cap3
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            'Next find Cap4
            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            'Next Find Cap5
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            'Draw base of the sleeve where the shoulder should line
            BUArmPt.X = -(BBicep)
            BUArmPt.Y = UArmLength
            BElbowPt.X = -(BElbow)
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            'if it is a jacket then draw the markings
            If giGarmentType = 1 Then DrawMarkings(FUarmPt, BUArmPt)

            'Connect the front and back capline and create the ease line
            Select Case udtStyle.ArmholeType
                Case 1, 2
                    'Join the front and back capline
                    'Locate the back line cap midpoint by drawing and bisecting the two points. P0
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    ' The back cap is built from three pieces: an underarm arc, a straight run and
                    ' a top arc. Their lengths add up to gdBCapLength.
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    'Cap2 is already used in the above measurement or its really Cap6
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    Call EaseCircleMarking(dpEasePt)
                    ' Stepping gdBArmBot minus the first arc along the straight run puts the
                    ' marker gdBArmBot from the underarm, measured along the cap. For example, 3
                    ' minus an arc of 1.2 gives 1.8 along the line.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)

                    'Draw the front cap to join to the front armhole
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = (-0.25)
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    'Join the front and back caps
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
                    'Cap4 is already used or its really Cap 7
                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    Call EaseCircleMarking(Cap4)
                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

                    gdFCapLength = FCap1 + FCap2 + FCap3
                    ' This mirrors the back marker. FCap3 is the front underarm arc, so the
                    ' rectangle lands gdFArmBot from FUarmPt along the cap.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    Call FilledRectangleMarking(dpP1)
                Case 3
                    'calculate the cap length for those with armhole 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    ' One arc runs from back to front through the cap top. The whole length is
                    ' counted as front, and the back is 0.
                    AddArcBP(BUArmPt, dpP0, FUArmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUArmPt)
                    gdBCapLength = 0.0#
            End Select

            ' An offset of 0 makes the front wrist mirror the back about CenterBicep. BWristPt is
            ' only set here, so this call must stay ahead of the grain line.
            Call DrawSleeveUnderarmSeam(SlvLength, 0)

            '****************************************************
            ' Add the cap difference to the style textbox
            '****************************************************
            Select Case udtGlobal.iUnits
                Case 0
                    ' gdCapDiff holds the front difference only until the back is added below.
                    ' CapDiff must be taken in between. For example, front 0.5 and back 0.3 give
                    ' CapDiff 0.1 and a total of 0.8.
                    gdCapDiff = System.Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = System.Math.Round(gdBCapLength - gdBArmLength, 2)
                    'Average the difference and break the easestitching into two parts
                    CapDiff = System.Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)

                    'Cap Gather totals
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = CDbl((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = CDbl((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    'we cant add seam allowances to calculations while in metric switch to inches then back to metric
                    'Average the difference and break the easestitching into two parts
                    CapDiff = System.Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    ' CapDiff reads gdCapDiff before it becomes the total. A unit code other than
                    ' 0 or 1 leaves both diffs and CapDiff as they were.
                    gdCapDiff = System.Math.Round(CDbl(gdCapDiff + gdBCapDiff), 2)
            End Select

            'If armhole 3 then reset these values to 0
            If udtStyle.ArmholeType = 3 Then
                ' This zeroing puts the shoulder notch on the centre line for armhole type 3.
                CapDiff = 0.0#
                gdCapDiff = 0.0#
            End If


            'Save the hem value for sleeve slope adjustments
            gdSleeveSloperYOffset = SlvLength
            'Get line length
            gdBicepWidth = LINELENGTH(BUArmPt, FUArmPt)

            '*****************************************************************************
            'Draw the center line ( grain line )
            '*****************************************************************************
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainLine(dpP0, dpP1)

            'Notch to tie back of elbow to the shoulder seam
            dpP0.X = (-CapDiff)
            dpP0.Y = SlvLength
            dpP1.X = (-CapDiff)
            dpP1.Y = SlvLength - 0.25

            DrawNotch(dpP0, dpP1)

            '*****************************************************************************
            'Put text in the sleeve pattern piece
            '*****************************************************************************
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"

            DrawText(dpP0, 34)

            'Draw in the seam allowances
            If udtSetting.SeamAll > 0 Then AddSeams(34, colSleeve, True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' This routine reads BBicep, Bicep, BUArmPt and FUArmPt, which FittedSleeve sets first.
    ''' XOffset is only read, and it widens the front wrist.
    ''' </summary>
    Friend Sub DrawSleeveUnderarmSeam(SlvLength As Double, ByRef XOffset As Double)

        'State of the x axis for the bicep
        CenterBicep = -(BBicep - Bicep / 2)
        ' The wrist half-width never exceeds half the bicep.
        If Bicep > udtSetting.SleeveHemCir Then Wrist = udtSetting.SleeveHemCir / 2 Else Wrist = Bicep / 2

        'Locate the wrist points based on the side seam length
        BWristPt.X = CenterBicep - Wrist
        ' The first estimate drops the wrists straight down by SleeveLength, which lands them at
        ' about y = 0.
        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

        FWristPt.X = CenterBicep + Wrist + XOffset
        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

        'Set the underarm lengths
        Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
        Locate(FUArmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
        ' Front and back slants differ, so the front wrist is brought level with the back to keep
        ' the hem line flat. The front seam can then differ slightly from SleeveLength.
        FWristPt.Y = BWristPt.Y

        'Save the cap lines
        AddLineBP(BUArmPt, BWristPt)
        AddLineBP(FUArmPt, FWristPt)

        'Get line length
        gdFinWrist = LINELENGTH(BWristPt, FWristPt)

        'draw in the bottom of the arm seam
        AddLineBP(BWristPt, FWristPt)

        ' Jackets get DrawMarkings instead, and no hem allowance here.
        If giGarmentType <> 1 Then
            If udtSetting.SeamAll > 0 Then Call AddSleeveHem()
        End If

        'Get line length
        gdBicepWidth = LINELENGTH(BUArmPt, FUArmPt)

        ' This is the height from the cap top down to the wrist level.
        gdSleeveOverarmLength = SlvLength - BWristPt.Y

    End Sub

    ''' <summary>
    ''' FWidth is the bicep width and BWidth the wrist width. Their difference picks the hem style.
    ''' An exact zero gives straight hem sides. Anything under 3 flares each side 0.25. 3 or more
    ''' needs a dart. For example, 13 against 11 flares, and 13 against 10 darts.
    ''' </summary>
    Friend Sub AddSleeveHem()
        'This routine will add the hem allowance onto the sleeves
        'it will add a dart to square the hems up if nessesary

        Dim FWidth As Double
        Dim BWidth As Double

        FWidth = LINELENGTH(BUArmPt, FUarmPt)
        BWidth = LINELENGTH(BWristPt, FWristPt)

        ' Only exactly equal widths reach this branch.
        If System.Math.Abs(FWidth - BWidth) = 0 Then
            'They are equal and no dart is required
            dpP0.X = BWristPt.X - udtSetting.SeamAll
            dpP0.Y = BWristPt.Y
            dpP1.X = BWristPt.X - udtSetting.SeamAll
            dpP1.Y = BWristPt.Y - udtSetting.SleeveHemWidth

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = FWristPt.X + udtSetting.SeamAll
            dpP0.Y = FWristPt.Y
            dpP1.X = FWristPt.X + udtSetting.SeamAll
            dpP1.Y = FWristPt.Y - udtSetting.SleeveHemWidth

            DrawHemlineSeam(dpP0, dpP1)
            'Draw the fold line
            dpP0.X = BWristPt.X - udtSetting.SeamAll
            dpP0.Y = BWristPt.Y - udtSetting.SleeveHemWidth
            dpP1.X = FWristPt.X + udtSetting.SeamAll
            dpP1.Y = FWristPt.Y - udtSetting.SleeveHemWidth
            DrawHemlineSeam(dpP0, dpP1)

        ElseIf System.Math.Abs(FWidth - BWidth) > 0 And System.Math.Abs(FWidth - BWidth) < 3.0# Then

            dpP0.X = BWristPt.X - udtSetting.SeamAll
            dpP0.Y = BWristPt.Y
            dpP1.X = BWristPt.X - 0.25 - udtSetting.SeamAll
            dpP1.Y = BWristPt.Y - udtSetting.SleeveHemWidth

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = FWristPt.X + udtSetting.SeamAll
            dpP0.Y = FWristPt.Y
            dpP1.X = FWristPt.X + 0.25 + udtSetting.SeamAll
            dpP1.Y = FWristPt.Y - udtSetting.SleeveHemWidth

            DrawHemlineSeam(dpP0, dpP1)
            'Draw the fold line
            dpP0.X = BWristPt.X - 0.25 - udtSetting.SeamAll
            dpP0.Y = BWristPt.Y - udtSetting.SleeveHemWidth
            dpP1.X = FWristPt.X + 0.25 + udtSetting.SeamAll
            dpP1.Y = FWristPt.Y - udtSetting.SleeveHemWidth
            DrawHemlineSeam(dpP0, dpP1)

        Else
            ' Calculate and add a dart to square off the hem
            Locate(BUArmPt, BWristPt, udtSetting.SeamAll, P0) 'get the underarm seam allowance corners
            Locate(BWristPt, BUArmPt, udtSetting.SeamAll, P1)
            ' calculate where the seam lines cross
            LinePt(BUArmPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
            LinePt(BWristPt, P1, udtSetting.SeamAll, gdRAngle, P1)
            ' Set the top of the Dart
            Locate(P1, P0, udtSetting.SleeveHemWidth, P2)
            dpP1.X = P1.X - udtSetting.SleeveHemWidth
            dpP1.Y = P1.Y
            ' DartAngle is measured from a horizontal through P1. The hem side is then turned by
            ' twice that angle.
            DartAngle = CalcAngle(P1, dpP1, P2)
            LinePt(P1, P2, udtSetting.SleeveHemWidth, -(DartAngle * 2), P2)

            'Get the points for the Front Dart
            Locate(FUArmPt, FWristPt, udtSetting.SeamAll, P3)
            Locate(FWristPt, FUArmPt, udtSetting.SeamAll, P4)
            LinePt(FUArmPt, P3, udtSetting.SeamAll, gdRAngle, P3)
            LinePt(FWristPt, P4, udtSetting.SeamAll, -gdRAngle, P4)
            Locate(P4, P3, udtSetting.SleeveHemWidth, P5)
            dpP1.X = P4.X + udtSetting.SleeveHemWidth
            dpP1.Y = P4.Y
            DartAngle = CalcAngle(P4, dpP1, P5)
            LinePt(P4, P5, udtSetting.SleeveHemWidth, -(DartAngle * 2), P5)

            'Fold line
            Locate(P4, P5, udtSetting.SleeveHemWidth, P5)
            DrawHemlineSeam(P4, P5)
            Locate(P1, P2, udtSetting.SleeveHemWidth, P2)
            DrawHemlineSeam(P1, P2)
            DrawHemlineSeam(P2, P5)
        End If

    End Sub
    ''' <summary>
    ''' The caplines are the armhole lengths plus cap ease, with 0.15 more for armhole 1 on body
    ''' types 0 and 2. For example, body 0, armhole 2 and gdCapIncrement 0 give CapHeight 0.5. A
    ''' body or armhole code not listed leaves all three arguments unchanged.
    ''' </summary>
    Friend Sub GetSleeveCapline(ByRef FCapline As Double, ByRef BCapline As Double, ByRef CapHeight As Double)

        '*****************************************************************************
        'Get sleeve information from the style defaults
        '*****************************************************************************
        Select Case udtGlobal.BodyType
            Case 0
                Select Case udtStyle.ArmholeType
                    Case 1
                        FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                        CapHeight = 0.7 - gdCapIncrement
                    Case 2
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.5 - gdCapIncrement
                    Case 3
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.3 - gdCapIncrement
                End Select
            Case 1
                Select Case udtStyle.ArmholeType
                    Case 1
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.5 - gdCapIncrement
                    Case 2
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.4 - gdCapIncrement
                    Case 3
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.3 - gdCapIncrement
                End Select
            Case 2
                Select Case udtStyle.ArmholeType
                    Case 1
                        FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                        CapHeight = 0.6 - gdCapIncrement
                    Case 2
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.5 - gdCapIncrement
                    Case 3
                        FCapline = gdFArmLength + udtSetting.SleeveCapEase
                        BCapline = gdBArmLength + udtSetting.SleeveCapEase
                        CapHeight = 0.3 - gdCapIncrement
                End Select
        End Select

    End Sub

End Module
