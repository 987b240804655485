' Drafts sleeve pattern pieces into the active CAD document, one routine per sleeve style, each
' setting layer and colour, drawing outlines, match markings and piece names, then adding seams
' when SeamAll is positive. The cap-based sleeves share a frame in which negative X is the back
' half and positive X the front, the underarm line sits at Y = SleeveLength and the crown at Y =
' Cap + SleeveLength. They read and overwrite module-level values such as Cap, Bicep, SlvLength,
' the underarm points and the cap lengths, so later code sees whatever the last sleeve left there.
' Back pieces go on layer 119 and front pieces on 120, with extra layers for split lower pieces.
Option Strict Off
Option Explicit On

Partial Module modSleeves
    ''' <summary>
    ''' Builds a two-piece sleeve split from crown to wrist, back on layer 119 and front on 120,
    ''' each with a button extension strip along the split. It derives cap height and bicep widths,
    ''' then the cap points, then draws back, front, labels and seams in that order. Exceptions are
    ''' reported through GeneralError with the method name, and nothing drawn before the failure is
    ''' removed here.
    ''' </summary>
    Friend Sub CenterPlacketSleeve()
        Dim dpBotWrstBrk As Point2d = Nothing, dpTopWrstBrk As Point2d = Nothing, dButtonLine As Double = 0

        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)  'Get the Sleeve Curve Numbers
            ' Cap height is the average capline scaled by CapHeight plus the extra cap height
            ' setting. Example: BCapline 8, FCapline 7, CapHeight 0.4 and SleeveCapHeight 0.5 give
            ' 7.5 × 0.4 + 0.5 = 3.5.
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
            ' Each half bicep is the horizontal leg of a right triangle with the capline as
            ' hypotenuse and Cap as height: with the numbers above, BBicep = √(64 − 12.25) ≈ 7.19
            ' and FBicep = √(49 − 12.25) ≈ 6.06. If Cap exceeds a capline, Math.Sqrt returns NaN
            ' rather than throwing, so the Catch does not see it.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            ' A drafted 13.25 bicep against a measured 12 gives Elbow 11.875; a drafted 11 against
            ' a measured 12 gives 10.75.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125 ' For 1/4" ease over the Elbow
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' Equals (FBicep − BBicep) / 2, the offset of the bicep midpoint from X = 0; about
            ' −0.57 for the widths above.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' dHalfWrist is half of whichever is smaller, hem circumference or bicep, so the wrist
            ' is never wider than the bicep line.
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
            ' Locate is given the back line from 7/8 of BBicep out on the underarm line toward
            ' (−Bicep/8, crown height) and the distance BBicep/8, and writes Cap1, where the first
            ' back cap arc ends and the straight Cap1–Cap3 segment begins.
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            ' Cap2 is FindInt's result for line A–B (half back bicep to the elbow quarter point)
            ' and line C–D (the same back line used for Cap1), which Locate then shifts by −0.25
            ' with respect to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)                         'Upper Cap Notch3 front location
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))     'Lower Cap Notch2 - front location
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            ' Cap3 is located on the same back line taken from the crown end with distance
            ' Bicep/8; it is where the straight segment meets the crown arc.
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            ' Cap4 and Cap5 mirror Cap1 and Cap3 on the front, but the front line starts at 3/4 of
            ' FBicep and Cap4 uses FBicep/4 instead of an eighth.
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' These points are not local; BUArmPt and FUarmPt are used as the underarm ends of
            ' both caps and seams and are passed to CalcSleeveCapDiff at the end.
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
            ' The top of the split is the crown point (0, SlvLength); the split and both extension
            ' strips run from here down to the wrist centre.
            dpTopWrstBrk.Y = SlvLength

            GetWristPts(SlvLength, 0, BWristPt, FWristPt, 0)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' For a round armhole each half cap is a single arc; gdFCapLength takes the whole
            ' back-crown-front arc and gdBCapLength is zeroed, so only the front total carries the
            ' cap length.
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

                    ' SlvLength − Cap equals UArmLength, so this guide point lies a quarter inch
                    ' in from BUArmPt on the underarm line.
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

                    ' Back cap length is the sum of arc, straight segment and crown arc in drawing
                    ' order.
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)

                    ' The back match dot is gdBArmBot from the underarm along the cap; BCap1 is
                    ' already covered by the first arc, so the remainder is laid off from Cap1
                    ' toward Cap3. Example: gdBArmBot 3 and BCap1 2.2 give 0.8.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
            End Select

            AddLineBP(BUArmPt, BWristPt)
            LocateMid(BWristPt, FWristPt, dpBotWrstBrk)

            ' Forcing X to the top point's X keeps the split vertical at X = 0 while keeping the
            ' wrist midpoint's height.
            dpBotWrstBrk.X = dpTopWrstBrk.X
            AddLineBP(BWristPt, dpBotWrstBrk)

            dpP0.X = BWristPt.X + 2 'Grainline top
            dpP0.Y = BUArmPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            ' The back extension is one button width plus a quarter inch, to the right of the
            ' split; ButtonWidth 0.5 gives 0.75.
            dButtonLine = udtSetting.ButtonWidth + 0.25

            DrawMarkings(dpTopWrstBrk, dpBotWrstBrk)

            ' Draw button Line
            dpP0.X = dpTopWrstBrk.X + dButtonLine
            ' Three lines close the extension strip: across the crown end, across the wrist end,
            ' and the outer vertical edge.
            dpP0.Y = dpTopWrstBrk.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpBotWrstBrk.Y
            AddLineBP(dpTopWrstBrk, dpP0)
            AddLineBP(dpBotWrstBrk, dpP1)
            AddLineBP(dpP0, dpP1)

            ' Draw the back sleeve locating notch
            dpP0.X = 0
            ' Quarter-inch circle markings at both ends of the split, pointing into the piece.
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
            ' The front reuses the same split points, so its outline shares the centre line, drawn
            ' again on layer 120.
            gActiveCAD.SetColor(-1, colUSleeve)

            Select Case udtStyle.ArmholeType
                Case eArmholeType.Round
                    dpP0.X = 0
                    dpP0.Y = SlvLength

                    dpP1.X = 0.25     'Start of Front Cap First Arc
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, FUarmPt)

                Case Else

                    ' The front cap runs crown arc to Cap5, straight Cap5–Cap4, then arc Cap4 to
                    ' FUarmPt, the reverse of the back, so gdFArmBot − FCap3 is measured from
                    ' Cap4, the underarm end of the straight segment.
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

                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
            End Select

            AddLineBP(FUarmPt, FWristPt)

            AddLineBP(dpBotWrstBrk, FWristPt)

            ' The front extension is two button widths plus 0.375, to the left of the split;
            ' ButtonWidth 0.5 gives 1.375, and the button line below sits at 0.6875.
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
            ' Button positions run down the middle of the front extension, half of dButtonLine
            ' left of the split.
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
            ' gsPieceName is set before each DrawText call, which receives only a position and a
            ' layer.
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)

            dpP0.X = dpTopWrstBrk.X - 3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            ' Called once both caps and their lengths are done, with the final underarm points and
            ' crown height; the result goes to CapDiff.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            ' Seams are added per layer, only when SeamAll is positive, before SeparatePieces is
            ' handed the back layer and an offset of −5 in X.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            dpP0.X = -5
            dpP0.Y = 0
            SeparatePieces(119, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one flat sleeve with no cap, its bicep line at Y = SleeveLength, underarm seams from
    ''' DrawSleeveUnderarmSeam. SlvLength is a local that hides the module-level one, so other
    ''' routines keep the last cap-based value. There is no Try, so exceptions reach the caller.
    ''' </summary>
    Friend Sub HistoricTaperedSleeve()
        Dim SlvLength As Double = 0

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        gbShirtSleeve = False
        SlvLength = udtSetting.SleeveLength

        Select Case udtStyleText.UStyle
            Case "Classic Chemise"
                ' Classic Chemise adds 3 of ease to the measured bicep and centres it: a 12 bicep
                ' puts the ends at ±7.5. Other styles make each half equal the matching armhole
                ' seam length.
                BUArmPt.X = -(udtMeas.Bicep + 3) / 2
                FUarmPt.X = (udtMeas.Bicep + 3) / 2
            Case Else
                BUArmPt.X = -gdBArmLength
                FUarmPt.X = gdFArmLength
        End Select
        BUArmPt.Y = SlvLength
        FUarmPt.Y = SlvLength

        ' BBicep and FBicep are both half the line width, so they stay equal even when the armhole
        ' halves differ.
        BBicep = LINELENGTH(BUArmPt, FUarmPt) / 2
        FBicep = BBicep
        Bicep = BBicep + FBicep

        AddLineBP(BUArmPt, FUarmPt)

        ' Match marks sit on the flat top: the back dot gdBArmBot from the back end, the front
        ' rectangle gdFArmBot from the front end; Classic Chemise gets none.
        Select Case udtStyleText.UStyle
            Case "Classic Chemise"

            Case Else
                Locate(BUArmPt, FUarmPt, gdBArmBot, dpP0)
                FilledCircleMarking(dpP0)
                Locate(FUarmPt, BUArmPt, gdFArmBot, dpP0)
                FilledRectangleMarking(dpP0)
        End Select

        DrawSleeveUnderarmSeam(SlvLength, 0)

        gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

        'BackSleeve
        dpP0.X = 0
        dpP0.Y = SlvLength
        RectangleMarking(dpP0)

        'Draw Piece names (using Set spacing text)
        dpP0.X = -1
        dpP0.Y = SlvLength - 2
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)

        ' Cap ease and back cap difference are zeroed since there is no cap, and the sloper Y
        ' offset is the bicep line height.
        udtSetting.SleeveCapEase = 0
        gdBCapDiff = 0
        gdSleeveSloperYOffset = SlvLength
        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
    End Sub
    ''' <summary>
    ''' Draws a flat crescent whose length is the whole armhole, back plus front, symmetric about Y
    ''' = 0 with a bulge of RuffleWidth each side: straight edges over the middle half and arcs
    ''' tapering to the ends. Example: arm lengths 9 and 8 give 17, dMiddle 4.25, and edges from X =
    ''' 4.25 to 12.75 at Y = ±2 with the default width.
    ''' </summary>
    Friend Sub CrescentSleeve()
        Dim SlvLength As Double = 0, SlvEase As Double = 0, dMiddle As Double = 0

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        ' A zero RuffleWidth is replaced with 2 in udtSetting itself, so the default persists for
        ' later readers.
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If
        SlvLength = gdFArmLength + gdBArmLength
        SlvEase = udtSetting.RuffleWidth
        dMiddle = SlvLength / 4

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = SlvLength
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        ' The notch falls gdBArmLength along the base, where the back armhole ends and the front
        ' begins; the circle marks the back end and the rectangle the front end.
        Locate(dpP0, dpP1, gdBArmLength, P0)
        P1.X = P0.X
        P1.Y = P0.Y + 0.25
        DrawNotch(P0, P1)
        FilledCircleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = dMiddle
        dpP0.Y = SlvEase
        dpP1.X = SlvLength - dMiddle
        dpP1.Y = SlvEase
        AddLineBP(dpP0, dpP1)

        dpP0.X = dMiddle
        dpP0.Y = -SlvEase
        dpP1.X = SlvLength - dMiddle
        dpP1.Y = -SlvEase
        AddLineBP(dpP0, dpP1)

        ' Each end arc goes from a base end through a point a quarter inch short of the straight
        ' edge to its end; the four calls mirror each other in X and Y.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dMiddle - 0.25
        dpP1.Y = SlvEase
        dpP2.X = dMiddle
        dpP2.Y = SlvEase
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = SlvLength
        dpP0.Y = 0
        dpP1.X = SlvLength - (dMiddle - 0.25)
        dpP1.Y = SlvEase
        dpP2.X = SlvLength - dMiddle
        dpP2.Y = SlvEase
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dMiddle - 0.25
        dpP1.Y = -SlvEase
        dpP2.X = dMiddle
        dpP2.Y = -SlvEase
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = SlvLength
        dpP0.Y = 0
        dpP1.X = SlvLength - (dMiddle - 0.25)
        dpP1.Y = -SlvEase
        dpP2.X = SlvLength - dMiddle
        dpP2.Y = -SlvEase
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 3
        dpP0.Y = 1
        gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
        DrawText(dpP0, 119)

        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
    End Sub
    ''' <summary>
    ''' Draws a four-piece sleeve: the cap is drafted as in CenterPlacketSleeve, then each half is
    ''' cut by a vertical style line at X = 0 and a horizontal line, giving upper back (119), lower
    ''' back (122), upper front (120) and lower front (123). It overwrites udtSetting.SleeveHemCir
    ''' with the drawn wrist width and records overarm length, bicep width and sloper offset.
    ''' Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub MondrianSleeve()
        Dim dHem As Double = 0, dFrontHem As Double = 0
        Dim dWristHalf As Double = 0
        Dim SlvEase As Double = 1

        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)  'Get the Sleeve Curve Numbers
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
            ' A cap of 4 or less flags a shirt sleeve; the example cap of 3.5 sets True.
            If Cap <= 4 Then
                gbShirtSleeve = True
            Else
                gbShirtSleeve = False
            End If
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125 ' For 1/4" ease over the Elbow
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            If Bicep > udtSetting.SleeveHemCir Then
                dWristHalf = udtSetting.SleeveHemCir / 2
            Else
                dWristHalf = Bicep / 2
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
            ' Wrist points sit at ±dWristHalf at height UArmLength − SleeveLength, which is 0, so
            ' the wrist midpoint is (0, 0).
            BWristPt.X = -dWristHalf
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = dWristHalf
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            '' Back Sleeve
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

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

                    ' BUArmPt.Y equals SlvLength − Cap, so the back cap uses the same guide point
                    ' as in CenterPlacketSleeve.
                    dpP1.X = -(BBicep - 0.25)
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)

                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)

                    ' P0 is only a notch position here; it is replaced by the wrist midpoint
                    ' below.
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

            LocateMid(BWristPt, FWristPt, P0)

            LegLength = LINELENGTH(BUArmPt, BWristPt)
            ' P1 sits 67% of the back underarm seam below BUArmPt; a 17 seam puts it 11.39 down.
            ' P3 takes the midpoint's X and P1's height, so P1–P3 is horizontal and crown–P3
            ' vertical.
            Locate(BUArmPt, BWristPt, LegLength * 0.67, P1)

            P3.X = P0.X
            P3.Y = P1.Y

            AddLineBP(BUArmPt, P1)

            dpP0.X = 0
            dpP0.Y = SlvLength

            'Style Line
            AddLineBP(dpP0, P3)
            ' Upper back outline: seam from underarm to P1, the crown–P3 line and the horizontal
            ' cut; the cap above closes it.
            AddLineBP(P1, P3)

            'Draw the grainline
            dpP0.X = -1  'Grainline Top
            dpP0.Y = P1.Y + 2
            dpP1.X = -1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            'Draw Piece names (using Set spacing text)
            dpP0.X = BUArmPt.X + 1
            dpP0.Y = BUArmPt.Y - 1
            gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve Back"
            DrawText(dpP0, 119)

            '' Back Hand
            gActiveCAD.SetLayer(-1, 122)
            gActiveCAD.SetColor(-1, colLtSleeve)

            ' The lower back is a closed four-sided piece on its own layer, redrawing P1–P3 so
            ' both back pieces carry that edge.
            AddLineBP(P1, P3)
            AddLineBP(P0, P3)
            AddLineBP(BWristPt, P1)
            AddLineBP(BWristPt, P0)

            ' Draw half the wrist width length

            dHem = LINELENGTH(BWristPt, P0)
            ' dHem is the back wrist half, BWristPt to the midpoint, equal to dWristHalf.
            dpP0.X = -1  'Grainline Top
            dpP0.Y = BWristPt.Y + 0.5
            dpP1.X = -1
            dpP1.Y = P1.Y - 0.5

            DrawGrainline(dpP0, dpP1)

            'Draw Piece names (using Set spacing text)
            dpP0.X = P1.X + 1
            dpP0.Y = P1.Y - 1
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve Back"
            DrawText(dpP0, 122)

            '' Draw Front Sleeve
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            Select Case udtStyle.ArmholeType
                Case eArmholeType.Round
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

            LegLength = LINELENGTH(FUarmPt, FWristPt)
            ' P2 is measured 67% from the wrist, not from the underarm as on the back, so the
            ' front cut lies higher: with a 17 seam it sits 5.61 below FUarmPt against 11.39 on
            ' the back.
            Locate(FWristPt, FUarmPt, LegLength * 0.67, P2)

            P4.X = P0.X
            P4.Y = P2.Y

            AddLineBP(P2, P4)

            'Draw Upper part of Sleeve
            AddLineBP(FUarmPt, P2)

            dpP0.X = 0
            dpP0.Y = SlvLength
            AddLineBP(dpP0, P4)

            'Draw the grainlines 
            dpP0.X = 1
            dpP0.Y = P2.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            'Draw Piece names (using Set spacing text)
            dpP0.X = FUarmPt.X - 3
            dpP0.Y = FUarmPt.Y - 1
            gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve Front"
            DrawText(dpP0, 120)

            '' Draw Front Hand
            gActiveCAD.SetLayer(-1, 123)
            gActiveCAD.SetColor(-1, colRtSleeve)

            ' Lower front on layer 123, again redrawing the cut so both front pieces carry it.
            AddLineBP(P2, P4)
            AddLineBP(P4, P0)
            AddLineBP(P2, FWristPt)
            AddLineBP(P0, FWristPt)

            dFrontHem = LINELENGTH(P0, FWristPt)

            ' SleeveHemCir becomes the drawn wrist width, 2 × dWristHalf: a hem of 14 with a 13.25
            ' bicep becomes 13.25, and later calls read the new value.
            udtSetting.SleeveHemCir = dFrontHem + dHem

            dpP0.X = 1
            dpP0.Y = FWristPt.Y + 1
            dpP1.X = 1
            dpP1.Y = P2.Y - 1

            DrawGrainline(dpP0, dpP1)

            'Draw Piece names (using Set spacing text)
            dpP0.X = P4.X + 2
            dpP0.Y = P4.Y - 1
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve Front"
            DrawText(dpP0, 123)

            ' Cap difference uses the final underarm points; bicep width is the full underarm
            ' span.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            ' Each of the four layers gets seams separately; SeparatePieces then gets offsets for
            ' 119, 122 and 123, with no call for 120.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(123, colRtSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(122, colLtSleeve, True)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

            dpP0.X = -3
            dpP0.Y = -3
            SeparatePieces(122, dpP0)

            dpP0.X = 0
            dpP0.Y = -3
            SeparatePieces(123, dpP0)

            ' Overarm length runs from wrist height to crown; with the wrist at Y = 0 it equals
            ' SlvLength.
            gdSleeveOverarmLength = SlvLength - BWristPt.Y
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
End Module
