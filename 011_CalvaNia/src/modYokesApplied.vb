' Draws yoke pattern pieces: a fitted front yoke, a back yoke, a lining back yoke, a western front
' yoke and a swing-coat back yoke. Fronts go on layer 131 and backs on layer 132. Most routines
' work out a yoke line height from measurements and settings, draw the neckline and shoulder, then
' cut the armhole curve where the horizontal yoke line crosses it. They then draw the yoke edge in
' the chosen style, add the label and optional seam allowance, and move the finished layer aside
' with SeparatePieces. All routines share the module-level scratch points and store armhole
' lengths in globals.
Option Strict Off
Option Explicit On
Module modYokesApplied
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points shared by every routine here; each routine assigns
    ''' them again before passing them to a drawing call.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim lReturnVal As Long
    Dim mUpperArmMid As Point2d
    Dim ArmscyeTop As Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' Point where the yoke line meets the armhole curve, written by FindArcInt; it ends the
    ''' armhole arc and the outer end of the yoke edge.
    ''' </summary>
    Dim YokePt As Point2d
    ''' <summary>
    ''' Y coordinate of the yoke line; larger Y is higher on the pattern, so this is compared
    ''' against arm-depth Y values.
    ''' </summary>
    Dim YokeDepth As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    ''' <summary>
    ''' UarmMid and ArmscyeTop are ByRef and are overwritten below, so the caller's points change;
    ''' ShoulderPt is also replaced by Locate before the armhole is drawn.
    ''' </summary>
    Friend Sub YokeFront(ByRef ShoulderPt As Point2d, ByRef ArmscyeTop As Point2d, ByRef UarmMid As Point2d, ByRef LArmMid As Point2d, ByRef FArmDepth As Point2d, ByRef BustAdj As Double)

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        ' Example: Cf 17, FNeckDepth 3 and FYokeDepth 12 give 2; if FArmDepth.Y is 5, the check
        ' below lifts the line to 5.25 so it stays above arm depth.
        YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth ' YOKE DEPTH IN FROM FRONT NECKBASE TO THE YOKE
        ' adjusted 3.24.2012
        If YokeDepth < FArmDepth.Y Then
            YokeDepth = FArmDepth.Y + 0.25
        End If
    'call procedure to draw front yoke neckline in 3 steps. Decide to w2nd notch,CFATNOTCH, etc.
        DrawYokeFrontNeckline(YokeDepth, BustAdj)

        ' ShoulderPt is both an input and the output here, so everything after this uses the
        ' located shoulder end.
        Locate(gdpFNeckPt, ShoulderPt, gdFShLth, ShoulderPt) ' COMPLETE THE SHOULDER LINE FOR FRONT YOKE PATTERN W/BACK
        AddLineBP(gdpFNeckPt, ShoulderPt)   ' ADD LINE

        ' The upper armhole guide point sits 0.125 out and 0.75 below the shoulder end.
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = (ShoulderPt.Y) - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth  ' 0.25=BAROW ON FRONT ARMSCYE
        ' Halfway between shoulder and arm depth, then raised by FChestLevel. Example: shoulder Y
        ' 16, arm depth Y 8, FChestLevel 0 gives 16 - 8/2 = 12.
        ArmscyeTop.Y = (ShoulderPt.Y) - ((ShoulderPt.Y) - FArmDepth.Y) / 2 + udtSetting.FChestLevel

        ' The yoke line at or above ArmscyeTop crosses only the upper arc, so that arc alone is
        ' cut at YokePt. Otherwise the whole upper arc is drawn, and the lower arc through LArmMid
        ' and FArmDepth is cut. The horizontal cutting line runs from x 0 to x -20 at YokeDepth,
        ' and gdFArmTop collects the yoke's armhole length.
        If ArmscyeTop.Y <= YokeDepth Then
            dpP0.X = 0
            dpP0.Y = YokeDepth
            dpP1.X = -20
            dpP1.Y = YokeDepth
            FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokePt, P0, lReturnVal)
            AddArcBP(ShoulderPt, UarmMid, YokePt)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, YokePt)
        Else
            dpP0.X = 0
            dpP0.Y = YokeDepth
            dpP1.X = -20
            dpP1.Y = YokeDepth
            FindArcInt(dpP0, dpP1, ArmscyeTop, LArmMid, FArmDepth, YokePt, P0, lReturnVal)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            LegLength = LINELENGTH(ArmscyeTop, YokePt)
            ' The middle point for the redrawn lower arc lies half the chord length along the
            ' original arc. For a chord of 2 it lies 1 along, so the shorter arc keeps the
            ' original curve.
            LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2, dpP1)
            AddArcBP(ArmscyeTop, dpP1, YokePt)
            gdFArmTop = gdFArmTop + LENGTHOFARC(ArmscyeTop, dpP1, YokePt)
        End If

        ' The yoke edge runs from center front (x 0) to YokePt. Style 1 is straight. Style 2 dips
        ' 2 at half width. Style 3 is two arcs through a point 1 below at half width. Style 5 is
        ' straight with two markings. Any other value draws no edge.
        Select Case udtStyle.UYoke ' STYLE OF NOTCH AT TOP OF YOKE
            Case 1
                dpP0.X = 0
                dpP0.Y = YokePt.Y   ' OPTION 1 (STANDARD)
                AddLineBP(dpP0, YokePt)
            Case 2
                dpP0.X = 0
                dpP0.Y = YokePt.Y
                dpP1.X = (YokePt.X) / 2             ' V-NOTCH
                dpP1.Y = (YokePt.Y) - 2
                AddLineBP(dpP0, dpP1)
                dpP1.X = (YokePt.X) / 2
                dpP1.Y = (YokePt.Y) - 2
                AddLineBP(dpP1, YokePt)
            Case 3
                dpP0.X = 0
                dpP0.Y = YokePt.Y
                dpP1.X = -0.25          ' CURVED NOTCH
                dpP1.Y = YokePt.Y
                dpP2.X = (YokePt.X) / 2
                dpP2.Y = (YokePt.Y) - 1
                AddArcBP(dpP0, dpP1, dpP2)
                dpP0.X = (YokePt.X) / 2
                dpP0.Y = (YokePt.Y) - 1
                dpP1.X = (YokePt.X) + 0.25
                dpP1.Y = YokePt.Y
                AddArcBP(dpP0, dpP1, YokePt)
            Case 5
                dpP0.X = 0
                dpP0.Y = YokePt.Y
                AddLineBP(dpP0, YokePt)     ' LINE CONNECTION OF 2 . NOTCH ABOVE
                FilledRectangleMarking(gdpNotchPt1)
                ' The second marking sits 1 unit from YokePt in positive X, on the yoke line.
                P0.X = YokePt.X + 1         ' FIRST . NOTCH
                P0.Y = YokePt.Y
                FilledRectangleMarking(P0) ' LOCATE 2 . NOTCH UNDER LINE BELOW
        End Select

        ' STYLE/TYPE OF NOTCH AT TOP OF YOKE
        dpP0.X = -4                      ' 9 5/8, (6 7/8)
        ' The label is placed 2 above the yoke line.
        dpP0.Y = (YokePt.Y) + 2
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        ' Seam allowance is added only when SeamAll is positive, and then to the whole layer 131.
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        ' Garment type 5 moves the piece 10 up instead of 8.
        Select Case giGarmentType
            Case 5
                dpP0.X = 0
                dpP0.Y = 10
            Case Else
                dpP0.X = 0
                dpP0.Y = 8
        End Select
        SeparatePieces(131, dpP0)
    End Sub
    Friend Sub YokeBack(ByRef BNeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef BArmDepth As Point2d)

        ' Same clamp as the front: if the line falls below BArmDepth.Y, it is set 0.25 above it.
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth ' YOKE DEPTH , SHOULDER SEAM TO BASE TO THE YOKE LINE
        If YokeDepth < BArmDepth.Y Then
            YokeDepth = BArmDepth.Y + 0.25
        End If

        ' defined in a new sub 3.24.2012
        Select Case udtStyle.UYoke ' STYLE OF NOTCH AT TOP OF YOKE
            Case 1, 5
                DrawYokeBackNeckline(YokeDepth)
            Case 2, 3
                DrawYokeBackNeckline(YokeDepth - 2)
        End Select

        ' BACK NECKLINE SHAPE
        Select Case udtStyle.BDarts

            Case 0
                CalcBackArmscyeDarts()

                ' make darts and neckline connect, NECK LINE  3.19.18
                AddLineBP(gdpBNeckPt, gdpBShldPt)

            Case 1
                CalcBackShoulderDarts()

                If gbBackShoulderDart = False Or udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 7 Then
                    ' make darts and neckline connect, NECK LINE  3.19.18
                    AddLineBP(gdpBNeckPt, gdpBShldPt)
                Else
                    AddLineBP(gdpBNeckPt, gdpLeftBackDt)
                    DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                    DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)
                    AddLineBP(gdpBShldPt, gdpRightBackDt)
                    TrueBackShoulderDart()
                End If
            Case 2
                CalcBackArmscyeDarts()

                ' NECK LINE  3.19.18
                AddLineBP(BNeckPt, gdpBShldPt)
            Case 3
                ' NECK LINE  3.19.18
                AddLineBP(gdpBNeckPt, gdpBShldPt)
            Case 4
            ' NECK LINE  3.19.18
                AddLineBP(gdpBNeckPt, gdpBShldPt)
        End Select

        ' Three cases by yoke line height. Above UarmMid, the upper arc is cut between shoulder
        ' and UarmMid with a new middle point at half the chord. Between UarmMid and ArmscyeTop,
        ' the arc through UarmMid ends at YokePt. Below ArmscyeTop, the full upper arc is drawn
        ' and the lower arc (ArmscyeTop, P1, BArmDepth) is cut. The cutting line runs from center
        ' back at -gdBodyWidth to x 0.
        If YokeDepth > UarmMid.Y Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokePt, P0, lReturnVal) ' UPPER  ARMSCYE TO YOKE LINE
            LegLength = LINELENGTH(ShoulderPt, YokePt)
            LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, LegLength / 2, dpP1)
            AddArcBP(ShoulderPt, dpP1, YokePt)
            gdBArmTop = LENGTHOFARC(ShoulderPt, dpP1, YokePt)
        ElseIf YokeDepth > ArmscyeTop.Y Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokePt, P0, lReturnVal) ' LOWER ARMSCYE TO YOKE LINE
            AddArcBP(ShoulderPt, UarmMid, YokePt)
            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, YokePt)
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            ' P1 is a guide point 0.25 toward center back from the arm depth point, giving the
            ' lower armhole arc its middle point.
            P1.X = BArmDepth.X - 0.25
            P1.Y = BArmDepth.Y
            FindArcInt(dpP0, dpP1, ArmscyeTop, P1, BArmDepth, YokePt, P0, lReturnVal) ' UNDER ARMSCYE TO YOKE LINE
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            LegLength = LINELENGTH(ArmscyeTop, YokePt)
            LocatePtArc(ArmscyeTop, P1, BArmDepth, LegLength / 2, dpP1)
            AddArcBP(ArmscyeTop, dpP1, YokePt)
            gdBArmTop = gdBArmTop + LENGTHOFARC(ArmscyeTop, dpP1, YokePt)
        End If

        ' The back edge starts at center back (-gdBodyWidth). Style 3 curves from 2 below YokePt
        ' up to YokePt through a point 0.25 inside it.
        Select Case udtStyle.UYoke ' STYLE OF NOTCH AT TOP OF YOKE
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth  ' OPTION 1 (STANDARD)
                AddLineBP(dpP0, YokePt)
            Case 2
                dpP0.X = -gdBodyWidth ' OPTION 2 (2 INCH RISE)
                dpP0.Y = YokeDepth - 2
                AddLineBP(dpP0, YokePt)
            Case 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = (YokePt.Y) - 2
                dpP1.X = (YokePt.X) - 0.25
                dpP1.Y = YokePt.Y
                AddArcBP(dpP0, dpP1, YokePt)  ' CURVED TOP CORNER
            Case 5
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth  ' OPTION 5
                AddLineBP(dpP0, YokePt)
        End Select

        dpP0.X = -(gdBodyWidth - 2)  ' 9 5/8, (6 7/8)
        dpP0.Y = (YokePt.Y) + 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        ' GetSeparatePiecesBackOffset fills dpP0; only its Y is then overridden by garment type.
        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case 5
                dpP0.Y = 10
            Case Else
                dpP0.Y = 5
        End Select
        SeparatePieces(132, dpP0)
    End Sub
    ''' <summary>
    ''' Follows YokeBack, except the neckline always ends at YokeDepth and the edge is always
    ''' straight. The piece also always moves 5 up.
    ''' </summary>
    Friend Sub LiningYokeBack(ByRef BNeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef BArmDepth As Point2d)

        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth ' YOKE DEPTH , SHOULDER SEAM TO BASE TO THE YOKE LINE

        ' prevent yoke going to deep w/2 yokes, 4.14.2008
        If YokeDepth < BArmDepth.Y Then
            YokeDepth = BArmDepth.Y + 0.25
        End If

        ' defined in a new sub 3.24.2012
        DrawYokeBackNeckline(YokeDepth)

        ' BACK NECKLINE SHAPE
        Select Case udtStyle.BDarts

            Case 0
                CalcBackArmscyeDarts()

                ' make darts and neckline connect, NECK LINE  3.19.18
                AddLineBP(gdpBNeckPt, gdpBShldPt)

            Case 1
                CalcBackShoulderDarts()

                If gbBackShoulderDart = False Or udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 7 Then
                    ' make darts and neckline connect, NECK LINE  3.19.18
                    AddLineBP(gdpBNeckPt, gdpBShldPt)
                Else
                    AddLineBP(gdpBNeckPt, gdpLeftBackDt)
                    DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                    DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)
                    AddLineBP(gdpBShldPt, gdpRightBackDt)
                    TrueBackShoulderDart()
                End If
            Case 2
                CalcBackArmscyeDarts()

                ' NECK LINE  3.19.18
                AddLineBP(BNeckPt, gdpBShldPt)
            Case 3
                ' NECK LINE  3.19.18
                AddLineBP(gdpBNeckPt, gdpBShldPt)
            Case 4
            ' NECK LINE  3.19.18
                AddLineBP(gdpBNeckPt, gdpBShldPt)
        End Select

        If YokeDepth > UarmMid.Y Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokePt, P0, lReturnVal) ' UPPER  ARMSCYE TO YOKE LINE
            LegLength = LINELENGTH(ShoulderPt, YokePt)
            LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, LegLength / 2, dpP1)
            AddArcBP(ShoulderPt, dpP1, YokePt)
            gdBArmTop = LENGTHOFARC(ShoulderPt, dpP1, YokePt)
        ElseIf YokeDepth > ArmscyeTop.Y Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokePt, P0, lReturnVal) ' LOWER ARMSCYE TO YOKE LINE
            AddArcBP(ShoulderPt, UarmMid, YokePt)
            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, YokePt)
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            P1.X = BArmDepth.X - 0.25
            P1.Y = BArmDepth.Y
            FindArcInt(dpP0, dpP1, ArmscyeTop, P1, BArmDepth, YokePt, P0, lReturnVal) ' UNDER ARMSCYE TO YOKE LINE
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            LegLength = LINELENGTH(ArmscyeTop, YokePt)
            LocatePtArc(ArmscyeTop, P1, BArmDepth, LegLength / 2, dpP1)
            AddArcBP(ArmscyeTop, dpP1, YokePt)
            gdBArmTop = gdBArmTop + LENGTHOFARC(ArmscyeTop, dpP1, YokePt)
        End If

        ' Option for Lining Yoke
        dpP0.X = -gdBodyWidth
        dpP0.Y = YokeDepth  ' OPTION 1 (STANDARD)
        AddLineBP(dpP0, YokePt)
        dpP0.X = -(gdBodyWidth - 2)  ' 9 5/8, (6 7/8)
        dpP0.Y = YokePt.Y + 2
        gsPieceName = "Lining Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 5
        SeparatePieces(132, dpP0)
    End Sub
    ''' <summary>
    ''' Takes no arguments; it builds a front yoke whose lower edge is fixed at Y 2 from global
    ''' measurements and the existing front neck and shoulder points.
    ''' </summary>
    Friend Sub WesternYoke()
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        ' Draw CF line
        dpP0.X = 0
        ' The center-front line reaches SeamAll past both the neckline and the yoke bottom at Y 2,
        ' so it covers the seam allowance at each end.
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.SeamAll

        dpP1.X = 0
        dpP1.Y = 2 - udtSetting.SeamAll

        DrawCF(dpP0, dpP1)

        ' ===================================================================================================================================
        ' NECKLINE CURVE

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth  ' renamed

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth

        ' Both neckline arcs meet at this joint, 0.6875 in X and 0.8125 in Y from the neck base.
        dpP2.X = gdpFNeckPt.X + 0.6875
        dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.8125

        AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = gdpFNeckPt.X + 0.25
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.75

        dpP2.X = gdpFNeckPt.X + 0.6875
        dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.8125

        ' dpP1 is both the guide and the output. The new middle point lies 0.25 along the first
        ' neckline arc from the joint, then moves 0.05 in negative X before the upper arc is drawn
        ' from gdpFNeckPt.
        LocatePtArc(dpP2, dpP1, dpP0, 0.25, dpP1)
        dpP1.X = dpP1.X - 0.05                  ' MOVE CURVE POINT SLIGHTLY

        AddArcBP(gdpFNeckPt, dpP1, dpP2)

        ' ===================================================================================================================================
        ' SHOULDER SLOPE LINE
        Locate(gdpFShldPt, gdpFNeckPt, udtMeas.ShLth / 3, P0)
        AddLineBP(gdpFNeckPt, P0)

        ' From the shoulder end, the side drops to Y 2 while moving 3 in positive X; the next line
        ' closes the bottom back to center front.
        dpP1.X = P0.X + 3
        dpP1.Y = 2
        AddLineBP(P0, dpP1)

        dpP0.X = P0.X + 3
        dpP0.Y = 2
        dpP1.X = 0
        dpP1.Y = 2

        AddLineBP(dpP0, dpP1)
        ' ===================================================================================================================================

        If udtSetting.SeamAll > 0 Then          ' Add Seam Option
            AddSeams(131, colYFront, True)
        End If

        ' Draw Text
        dpP0.X = -2
        ' The label sits 2 below the center-front measurement.
        dpP0.Y = udtMeas.Cf - 2
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        ' ===================================================================================================================================

        ' ===================================================================================================================================
        ' Lay Out Yoke Piece
        dpP0.X = 10
        dpP0.Y = 0
        ' Layer 131 moves 10 in X.
        SeparatePieces(131, dpP0)
        ' ===================================================================================================================================
    End Sub
    ''' <summary>
    ''' Does not cut the armhole at a yoke point. It draws the full upper armhole, then a curve from
    ''' center back, 2 below the yoke line, up to ArmscyeTop. It does not update gdBArmTop.
    ''' </summary>
    Friend Sub SwingCoatYokeBack(ByRef BNeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef gdpBArmDepth As Point2d)

        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth ' YOKE DEPTH , SHOULDER SEAM TO BASE TO THE YOKE LINE
        If YokeDepth < gdpBArmDepth.Y Then
            YokeDepth = gdpBArmDepth.Y + 0.25
        End If

        ' Uses YokeDepth - 2 to match the center-back end of the curved edge drawn below.
        DrawYokeBackNeckline(YokeDepth - 2)

        AddLineBP(BNeckPt, ShoulderPt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        dpP0.X = -gdBodyWidth
        dpP0.Y = YokeDepth - 2
        ' The guide point 0.25 in from center back starts the edge nearly horizontal before it
        ' curves up to ArmscyeTop.
        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = YokeDepth - 2
        AddArcBP(dpP0, dpP1, ArmscyeTop)

        ' Draw Text
        dpP0.X = -(gdBodyWidth - 2)     ' 9 5/8, (6 7/8)
        dpP0.Y = YokeDepth + 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        ' The horizontal offset grows with hem flare: HemFlare 2 moves the piece 8 in negative X.
        dpP0.X = -udtSetting.HemFlare * 4 ' Lay Out Yoke Piece
        dpP0.Y = 5
        SeparatePieces(132, dpP0)
    End Sub
End Module
