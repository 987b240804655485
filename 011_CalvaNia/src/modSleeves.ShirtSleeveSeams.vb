' Draws a shirt sleeve's underarm seams, its wrist or hem line and any elbow or wrist dart by
' placing points and passing them to AddLineBP, AddArcBP and the marking routines.
' DrawSleeveUnderarmSeam is the entry point and chooses by udtStyle.SleeveSeam: seam types 1 to 3
' are drawn in place, with branches for hem shape and cuff, while 4 to 6 go to the wrist-dart,
' elbow-dart and flared routines, which set the wrist points themselves. All of these routines
' share module-wide points (underarm, elbow and wrist points, scratch P0 to P6, dpP0 and dpP1) and
' LegLength, so each step reads what earlier steps left there. Once the seam is drawn, the entry
' routine takes bicep width and overarm length from the final points, and gdFinWrist holds the
' finished wrist length wherever a branch measures it.
Imports CalvaNia.modStructures
Imports CalvaNia.modGlobals
Imports CalvaNia.modCalculations
Imports CalvaNia.modPoints
Imports CalvaNia.modMarkings
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modHemlineTreatments
Imports CalvaNia.modPantLengths
Partial Module modSleeves

#Region " Shirt Sleeve Seams (DrawSleeveUnderarmSeam, DrawWristDartSleeveSeam, DrawElbowDartSleeveSeam, DrawFlaredSleeveSeam)"

    ' Used for all 4 seams =========================================================================
    '                           point used to create the front underarm elbow
    '                           angle.
    '                             To draw back and front lines

#End Region

#Region " DrawSleeveUnderarmSeam (Used in all shirt sleeves )"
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

        ' Detachable sleeves and the side placket style are drawn entirely by the placket routine,
        ' so nothing below runs for them.
        If udtStyle.SleeveDetachable Or udtStyleText.UStyle = "Side Placket" Then
            DrawSleeveUnderarmPlacket(SlvLength, XOffset)
            Exit Sub
        End If
        Try
            ' This writes back to the shared settings, so any later pleat calculation gets a width
            ' of 1 rather than 0.
            If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1
            ''*************************** GET WRIST POINTS ***************************
            GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)

            '*************************** DRAWS THE UNDERARM SEAM AND HEM ***************************
            Select Case udtStyle.SleeveSeam
                ' In the branches below, Y decreases from the underarm toward the wrist, because
                ' the wrist sits SleeveLength below BUArmPt. A control point with a smaller Y
                ' therefore lies below the wrist line, and one with a larger Y lies above it,
                ' inside the sleeve.
                Case 1, 2 'Cylinderical Armhole/Half-Fitted Armhole
                    Select Case udtStyle.SleeveHemShape
                        Case 1 'Hemline
                            AddLineBP(BUArmPt, BWristPt)
                            Select Case udtStyle.SleeveStyle
                                Case 24 '(Bell Of Free)
                                    ' For the bell sleeve, the front seam is made as long as the
                                    ' back seam. FVOffset keeps the difference. For example, with
                                    ' a back length of 20 and a front length of 19.5, FVOffset is
                                    ' 0.5 and FUarmPt moves so that the front is also 20.
                                    LegLength = LINELENGTH(BUArmPt, BWristPt)
                                    Dim FLength As Double = 0
                                    FLength = LINELENGTH(FUarmPt, FWristPt)
                                    FVOffset = LegLength - FLength

                                    ' FUarmPt is moved before the front seam is drawn below, so
                                    ' the drawn line and every later use of FUarmPt (bicep width
                                    ' included) see the moved point.
                                    Locate(FWristPt, FUarmPt, LegLength, FUarmPt)

                            End Select
                            AddLineBP(FUarmPt, FWristPt)

                            ' The finished wrist is the straight wrist width here. Hem shapes 2,
                            ' 4, 5 and 6 leave gdFinWrist as it was.
                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            ''''HEM
                            If udtStyle.SleeveCuff = 0 Then 'No Cuff applied (Hemline)

                                DrawHemline(BWristPt, FWristPt)

                                '''REDRAW HEMLINE IF ROUNDED SLEEVE BOTTOM
                                DrawShirtSleeveHem()
                                ' A hem allowance is added only when seams are enabled and the
                                ' garment type is not 1.
                                If giGarmentType <> 1 Then
                                    If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                                End If
                                '****************************** SLEEVE CUFFS *******************************************************
                            ElseIf udtStyle.SleeveCuff = 7 Then 'Rolled Heminng

                                DrawHemline(BWristPt, FWristPt)
                                StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
                                '****************************** SLEEVE CUFFS *******************************************************
                            ElseIf udtStyle.SleeveCuff = 24 Then 'Wide Single Extention (WSE - Only Cuff Currently)
                                ' The wide single extension is drawn twice the cuff width deep,
                                ' with the fold seam at one cuff width. For example, with a cuff
                                ' width of 1.5 the side lines drop 3 below the wrist and the
                                ' hemline seam sits 1.5 below it.
                                DrawMarkings(BWristPt, FWristPt)
                                'Back cuff piece
                                dpP0.X = BWristPt.X : dpP0.Y = BWristPt.Y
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
                            ' The round-down hem arcs through a point 0.5 below the middle of the
                            ' wrist line, and gdFinWrist takes that arc's length rather than the
                            ' straight width.
                            LocateMid(BWristPt, FWristPt, P0)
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

                            ' The angle-up hem is flat for 1 unit in from each wrist point, then
                            ' rises to a peak 2 above the wrist midpoint. P1 and P2 are found
                            ' before P0 is raised, so they stay on the wrist line.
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
                            ' The angle-down hem is a V whose tip P1 lies 2 below the wrist
                            ' midpoint. dpP0 only supplies the downward direction for Locate.
                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X : dpP0.Y = P0.Y - 1
                            Locate(P0, dpP0, 2, P1)
                            AddLineBP(BWristPt, P1)
                            AddLineBP(FWristPt, P1)
                        Case 8
                            ' Hem shape 8 draws the seams only down to the elbow. The lower seams
                            ' are rebuilt after the wrist points are swung about bPt, which is 2
                            ' to the right of the back elbow.
                            AddLineBP(FUarmPt, FElbowPt)
                            AddLineBP(BUArmPt, BElbowPt)
                            Locate(BWristPt, FWristPt, 2, cPt)
                            ' cPt and iPt both start 2 along the wrist line from BWristPt. They
                            ' are then swung in opposite directions, back and front, to become
                            ' separate reference points.
                            Locate(BWristPt, FWristPt, 2, iPt)

                            bPt.X = BElbowPt.X + 2
                            bPt.Y = BElbowPt.Y
                            dpP1.X = bPt.X
                            dpP1.Y = SlvLength
                            ' Ang is whatever INCHtoRAD returns for a spread of 3 over the
                            ' vertical span from bPt to height SlvLength. The back points are
                            ' turned by -Ang and the front points by +Ang.
                            Ang = INCHtoRAD(bPt, dpP1, 3)
                            LegLength = LINELENGTH(bPt, BWristPt)
                            ' Each point is handed to LinePt with its own distance from bPt, so it
                            ' keeps that distance and only its direction from bPt changes.
                            ' BWristPt and FWristPt are overwritten here, and that affects
                            ' gdSleeveOverarmLength below.
                            LinePt(bPt, BWristPt, LegLength, -Ang, BWristPt)
                            AddLineBP(BElbowPt, BWristPt)
                            LegLength = LINELENGTH(bPt, FWristPt)
                            LinePt(bPt, FWristPt, LegLength, Ang, FWristPt)
                            AddLineBP(FElbowPt, FWristPt)
                            LegLength = LINELENGTH(bPt, cPt)
                            LinePt(bPt, cPt, LegLength, -Ang, cPt)
                            LegLength = LINELENGTH(bPt, iPt)
                            LinePt(bPt, iPt, LegLength, Ang, iPt)

                            ' P1 and P2 sit 2 in from the swung reference points toward bPt. They
                            ' are joined and circle-marked.
                            Locate(iPt, bPt, 2, P1)
                            Locate(cPt, bPt, 2, P2)
                            AddLineBP(P1, P2)
                            CircleMarking(P1)
                            CircleMarking(P2)

                            ' With negative distances, P3 is pushed 1 past iPt away from FWristPt
                            ' and then 0.5 beyond P1. P4 is built the same way on the back side.
                            Locate(iPt, FWristPt, -1, P3)
                            Locate(P3, P1, -0.5, P3)
                            Locate(cPt, BWristPt, -1, P4)
                            Locate(P4, P2, -0.5, P4)
                            LegLength = LINELENGTH(P2, P4)
                            ' P3 is placed again on its line so that P1 to P3 is exactly as long
                            ' as P2 to P4, keeping the two legs equal.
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

                        ' The godet apex lies GodetHeight above the wrist midpoint, inside the
                        ' sleeve. It is marked from the hem up and filled-circle marked before the
                        ' godet shape for the chosen style is drawn.
                        Case 7 'Round Sleeve Hem (Godet)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
                            LocateMid(BWristPt, FWristPt, P0)
                            dpP0.X = P0.X : dpP0.Y = P0.Y + udtSetting.GodetHeight
                            DrawMarkings(dpP0, P0)
                            FilledCircleMarking(dpP0)
                            DrawHemline(BWristPt, FWristPt)
                            '''REDRAW HEMLINE IF ROUNDED SLEEVE BOTTOM
                            If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            ' Godet styles other than 1, 2 and 3 draw no godet piece here.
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
                            ' Each wide-armhole seam is an arc through the underarm point, a point
                            ' 0.25 above the wrist and the wrist point. If the wrist and underarm
                            ' X values were equal, all three points would lie on one vertical
                            ' line, so the wrist is nudged 0.25 outward on that side to avoid
                            ' this.
                            If BWristPt.X = BUArmPt.X Then BWristPt.X = BUArmPt.X + 0.25
                            If FWristPt.X = FUarmPt.X Then FWristPt.X = FUarmPt.X - 0.25

                            dpP1.X = BWristPt.X : dpP1.Y = BWristPt.Y + 0.25
                            AddArcBP(BUArmPt, dpP1, BWristPt)
                            dpP1.X = FWristPt.X : dpP1.Y = FWristPt.Y + 0.25
                            AddArcBP(FUarmPt, dpP1, FWristPt)


                            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
                            ' The cuff branches match those of the fitted armhole, except that
                            ' cuff 24 has no branch here and falls to the plain wrist line.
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
                        ' Hem shapes 2 to 6 below repeat the fitted-armhole hems with curved
                        ' seams. They do not nudge the wrist points, and they do not set
                        ' gdFinWrist.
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
                        ' Unlike the other wide-armhole hem shapes, the godet hem uses straight
                        ' seams. The wrist markings, hemline, allowance and gdFinWrist are drawn
                        ' only for godet styles 1 to 3.
                        Case 7 'Round Sleeve Hem (Godet)
                            AddLineBP(BUArmPt, BWristPt)
                            AddLineBP(FUarmPt, FWristPt)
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
                ' The dart length is returned into this local variable and is not used further.
                Case 4 'Wrist Dart
                    Dim dDartLength As Double = 0
                    DrawWristDartSleeveSeam(dDartLength)
                Case 5 'Elbow Dart
                    DrawElbowDartSleeveSeam()
                Case 6 'Flared
                    DrawFlaredSleeveSeam()
            End Select
            ' Bicep width is the straight distance between the two underarm points, and it is
            ' measured after any seam branch has moved them.
            gdBicepWidth = LINELENGTH(BUArmPt, FUArmPt)


            ' The overarm length is measured from SlvLength to the final back wrist height. For
            ' example, with SlvLength 23 and BWristPt.Y 1.5, it is 21.5.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y
            Select Case udtStyle.SleeveHemShape
                ' Only hem shapes 5, 6 and 8 get a separate hem facing.
                Case 5, 6, 8
                    DrawSleeveHemFacing(SlvLength, XOffset)
            End Select

        Catch ex As Exception
            ' Any exception is reported under this routine's own name, and the rest of the drawing
            ' is abandoned.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region

#Region " DrawWristDartSleeveSeam "
    '****************************************************************************
    ' Adds coded lines for shirt sleeve w/wrist dart
    '****************************************************************************
    Friend Sub DrawWristDartSleeveSeam(ByRef dDartLength As Double)
        Dim SPt As New Point2d
        Select Case udtStyleText.SleeveTreatment 'combo box
            Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
                ' For the back inset treatments, the half-wrist width comes from the hem
                ' circumference instead of the value GetWristPts left in dHalfWrist.
                dHalfWrist = udtSetting.SleeveHemCir / 4
        End Select
        ' The wrist points sit symmetrically about X = 0 at plus and minus (2 × dHalfWrist + 0.5),
        ' SleeveLength below the back underarm. For example, dHalfWrist 2.5 gives X values of
        ' ±5.5.
        FWristPt.X = dHalfWrist * 2 + 0.5
        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        BWristPt.X = -(dHalfWrist * 2 + 0.5)
        BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        'Dart to Backseam Form wrist
        SPt.X = BWristPt.X + (udtSetting.SleeveHemCir / 4)
        ' The dart apex SPt sits at elbow height, a quarter of the hem circumference in from the
        ' back wrist. For example, with a hem circumference of 8 and BWristPt.X of -4.5, SPt.X is
        ' -2.5.
        SPt.Y = BElbowPt.Y

        AddLineBP(FUarmPt, FElbowPt)
        AddLineBP(FElbowPt, FWristPt)
        AddLineBP(BUArmPt, BElbowPt)
        AddLineBP(BWristPt, BElbowPt)
        LegLength = LINELENGTH(BWristPt, FWristPt)
        '''''''''''''''''''''''''''FRNT SHIFT

        P0.X = SPt.X - 0.5
        ' The dart legs meet the wrist 0.5 on either side of the apex X, which takes a 1-unit
        ' intake out of the wrist line. In the example above, P0.X is -3 and P1.X is -2.
        P0.Y = BWristPt.Y
        AddLineBP(BWristPt, P0)



        P1.X = SPt.X + 0.5
        P1.Y = FWristPt.Y
        AddLineBP(FWristPt, P1)
        AddLineBP(P0, SPt)
        AddLineBP(P1, SPt)
        ' The back dart leg's length is returned through the ByRef parameter.
        dDartLength = LINELENGTH(P0, SPt)


    End Sub
#End Region

#Region "  DrawElbowDartSleeveSeam "
    '*****************************************************************
    ' Adds draw lines for shirt sleeve w/elbow dart
    '*****************************************************************
    Friend Sub DrawElbowDartSleeveSeam()
        ' The front wrist sits at three half-wrists from X = 0 and SleeveLength below the back
        ' underarm. LegLength then holds the front elbow-to-wrist length for use below.
        FWristPt.X = dHalfWrist * 3
        FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
        AddLineBP(FUarmPt, FElbowPt)
        AddLineBP(FElbowPt, FWristPt)
        LegLength = LINELENGTH(FElbowPt, FWristPt)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = BElbowPt.X / 2
        dpP1.Y = FElbowPt.Y

        ' P0 lies dHalfWrist from the origin toward a point halfway to the back elbow. The
        ' origin-to-P0 direction, turned by plus and minus gdRAngle, places BWristPt and the
        ' wrist-curve point P2 at dHalfWrist from the origin.
        Locate(dpP0, dpP1, dHalfWrist, P0)
        LinePt(dpP0, P0, dHalfWrist, gdRAngle, BWristPt)
        LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)

        AddLineBP(BUArmPt, BElbowPt)
        ' P3 lies the front lower-seam length from BWristPt toward the back elbow, so the back
        ' lower seam can be matched to the front one.
        Locate(BWristPt, BElbowPt, LegLength, P3)
        ' The dart point lies at half the back elbow's X, at elbow height. DartBottom is set at
        ' the same distance from it toward P3, so both dart legs are equal. For example,
        ' BElbowPt.X = -6 gives DartPoint.X = -3 and legs of 3.
        DartPoint.X = BElbowPt.X - BElbowPt.X / 2
        DartPoint.Y = BElbowPt.Y
        LegLength = LINELENGTH(DartPoint, BElbowPt)
        Locate(DartPoint, P3, LegLength, DartBottom)
        DrawDartLeg(DartPoint, BElbowPt)
        DrawDartLeg(DartPoint, DartBottom)
        AddLineBP(BWristPt, DartBottom)

        ' The wrist is a straight line from the front wrist to a point dHalfWrist to the right of
        ' P2, plus an arc from the back wrist through P2 to that point. gdFinWrist is the sum of
        ' the arc and the straight part.
        dpP1.X = P2.X + dHalfWrist : dpP1.Y = P2.Y
        AddLineBP(FWristPt, dpP1)
        LegLength = LINELENGTH(FWristPt, dpP1)
        dpP1.X = P2.X + dHalfWrist : dpP1.Y = P2.Y
        AddArcBP(BWristPt, P2, dpP1)

        gdFinWrist = LENGTHOFARC(BWristPt, P2, dpP1) + LegLength

        '***********************PSEUDO CODE TEST****************
        LocateMid(BElbowPt, P3, P0)
        ' Int1 is where the line from DartPoint through the midpoint of BElbowPt and P3 crosses a
        ' line from DartBottom set at π minus the angle CalcAngle gives. Lines from DartBottom and
        ' BElbowPt to Int1 and the dart centre are then drawn from it.
        dAngle = CalcAngle(DartPoint, P3, BWristPt)
        LegLength = LINELENGTH(DartPoint, DartBottom)
        LinePt(DartBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P1)
        FindInt(DartPoint, P0, DartBottom, P1, Int1)

        AddLineBP(DartBottom, Int1)
        AddLineBP(BElbowPt, Int1)

        dpP0.X = BElbowPt.X - BElbowPt.X / 2
        dpP0.Y = BElbowPt.Y
        DrawDartCenter(DartPoint, Int1)
        '*******************************************************
    End Sub
#End Region

#Region " DrawFlaredSleeveSeam "
    '****************************************************************************
    ' Name:         DrawFlaredSleeveSeam
    ' Description:  Adds draw lines for flared shirt sleeve
    ' Calledby:     DrawSleeveUnderarmSeam
    '****************************************************************************
    Friend Sub DrawFlaredSleeveSeam()
        Dim dWidth As Double = 10
        ' The elbow points are reset to the elbow depth below each underarm, so any elbow height
        ' set earlier is replaced.
        BElbowPt.Y = BUArmPt.Y - udtSetting.SleeveElbowDepth
        FElbowPt.Y = FUarmPt.Y - udtSetting.SleeveElbowDepth
        ' P0 lies 4 and P1 lies 3.75 above the front elbow on the upper seam. The arc through P0,
        ' P1 and the point 4 below the elbow rounds the bend at the elbow instead of leaving a
        ' corner. The back uses P4, P5 and P6 the same way.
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

        ' The flare angle is whatever INCHtoRAD returns for SleeveFlare over the vertical span
        ' from height 2 to height SlvLength.
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)
        dpP1.X = FElbowPt.X
        dpP1.Y = 0

        LegLength = LINELENGTH(FElbowPt, dpP1)
        ' The wrist end is first taken straight down from the elbow to height 0, keeping that
        ' length, and is then swung by the flare angle. The front turns by +dAngle and the back by
        ' -dAngle.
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
            ' The Angel treatment extends each seam 10 (dWidth) past the wrist, then angles back
            ' to the wrist-line third points. The middle third of the wrist is arched 1 upward.
            ' For example, a wrist width of 12 gives third points 4 in from each end. P0, P1 and
            ' P2 are reused here after the elbow arcs have already been drawn.
            Case Is = "Angel"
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
                ' The plain flared hem arcs from the front wrist to the back wrist through the
                ' point (0, -0.25), and gdFinWrist takes that arc's length.
                AddArcBP(FWristPt, dpP1, BWristPt)
                gdFinWrist = LENGTHOFARC(FWristPt, dpP1, BWristPt)

        End Select
    End Sub

#End Region

End Module
