Option Strict Off
Option Explicit On

Partial Module modSlackStyles

        ' ^*^*^*^*^*^*^*^*^*^^*^*^*^*^*^*^*^*^*^*^*^*^*^*
        '               PULL-ON SLACK PEG TOP
        ' ^*^*^*^*^*^*^*^*^*^^*^*^*^*^*^*^*^*^*^*^*^*^*^*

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

                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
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


End Module
