' Drafts pant pattern pieces: a pleated front, a hip-hugger front and back, and a pull-on front,
' each drawn on a fixed CAD layer (108 for fronts, 112 for the back). Every routine follows the
' same order: GetPantDimensions fills the shared module-level points and widths, the length and
' knee-line routines derive Ss, Inseam, SsAtKnee and InseamAtKnee from them, and then the waist,
' side seam, knee line, grainline, crotch curve, legs and hem or cuff are drawn, followed by
' optional seam allowance and the piece label. Scratch points such as dpP0, dpP1, P0 and LegLength
' are module fields that are reused and overwritten between steps, so each value must be set just
' before it is used. Measured results go into the gd* fields (waist, crotch and knee lengths).
Partial Module modSlackStyles

    ' pleat variables
    Friend Sub PleatedSlacksFront()
        Dim P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d

        Try
            'SET LAYER AND COLOR
            gActiveCAD.SetLayer(-1, 108)
            ' Layer and colour are set before anything is added, so every line and arc below goes
            ' to layer 108.
            gActiveCAD.SetColor(-1, colLFront)

            ' Most of the points below are module fields filled here, so this call must come
            ' before any geometry that reads them.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
                              BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
                              FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' Fills the leg tops (RDart1, LDart1, RDart2, LDart2) and tips (DartPt1, DartPt2) of
            ' the two front darts, which the pleat code below turns into pleats.
            CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            SlackFrontPantLength(Ss, Inseam)

            ' Needs Ss and Inseam from the call above, so these two calls cannot be swapped.
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            gdFWaistLength = FWaist

            ' Keeps a copy of the hip point before FSideHip is moved by the pleat rotation further
            ' down, and DrawPleatedPantsFrontSSInseam is given this unmoved copy.
            Dim FCfWaistPt As Point2d
            FCfWaistPt.X = FSideHip.X
            FCfWaistPt.Y = FSideHip.Y

            ' The knee line is drawn and measured only when the finished length reaches past the
            ' knee, that is, past KneeDepth less the crotch depth.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' The grainline runs at FGrain from the side-hip X, from hip level down to 2 above
            ' Ss.Y.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)

            'draw pleats

            'Fix width of dart
            Dim LegDist As Double
            ' LegDist is the width the first dart already has at the waist, and only the extra
            ' width beyond it is turned into an angle.
            LegDist = LINELENGTH(RDart1, LDart1)

            'original dart points:  RDart1 (or LDart1 to the left of RDart1), DartPt1, 
            'DartPoint is on the same line as DartPt1, but located on the
            'Ss.Y line
            'LDart1 moves...altering the leg length
            'DartPt1 is on the leg, but half-way to SsAtKnee.Y
            DartPoint.X = DartPt1.X
            ' The pivot sits straight below the dart tip, at the Ss.Y level.
            DartPoint.Y = Ss.Y
            'Rotate dartpt1 right half of dart angle



            DartAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.PleatWidth - LegDist)

            ' LegLength is measured again before each LinePt call because each point has its own
            ' distance from DartPoint.
            LegLength = LINELENGTH(DartPoint, LDart1)
            ' The result is written back into LDart1, so the original left leg top is lost after
            ' this call.
            LinePt(DartPoint, LDart1, LegLength, DartAngle, LDart1)
            LegLength = LINELENGTH(DartPoint, DartPt1)
            ' The moved tip goes into P2 and DartPt1 stays unchanged, because both tips are drawn
            ' later, one for each leg of the first pleat.
            LinePt(DartPoint, DartPt1, LegLength, DartAngle, P2)

            If udtStyle.NumFWaistDarts = 2 Then
                DartPoint.X = DartPt2.X
                ' The pivot moves to the second dart, and for two darts it stays there for the
                ' side-waist and hip steps after End If.
                DartPoint.Y = Ss.Y
                'Rotate dartpt2 right half of dart angle

                'original dart points:  RDart2 (or LDart2 to the left of RDart2), DartPt2
                'DartPoint is on the same line as DartPt2, but located on the
                'Ss.Y line
                'LDart2 moves...altering the leg length
                'DartPt2 is on the leg, but half-way to SsAtKnee.Y
                LegLength = LINELENGTH(DartPoint, RDart2)
                ' RDart2 is turned by one DartAngle so that it follows the first pleat's opening.
                LinePt(DartPoint, RDart2, LegLength, DartAngle, RDart2)
                LegLength = LINELENGTH(DartPoint, DartPt2)
                LinePt(DartPoint, DartPt2, LegLength, DartAngle, P3)

                'Rotate the left legs beyound dartpt1 left side of waistline so
                'the waistline aligns with the left side of the dart
                'twice the dart angle because of the right dart
                'Rotate dartpt2 2 dart angle
                LegLength = LINELENGTH(DartPoint, LDart2)
                ' LDart2 gets twice the angle, once for each pleat. Its moved tip goes into P5,
                ' while P3 keeps the once-turned tip for the right leg.
                LinePt(DartPoint, LDart2, LegLength, DartAngle * 2, LDart2)

                LegLength = LINELENGTH(DartPoint, DartPt2)
                LinePt(DartPoint, DartPt2, LegLength, DartAngle * 2, P5)
            End If


            LegLength = LINELENGTH(DartPoint, FSideWaist)
            ' Everything from the last dart to the side seam turns by DartAngle times the dart
            ' count. With one dart that is one DartAngle about DartPt1's pivot, and with two darts
            ' it is two DartAngles about DartPt2's pivot.
            LinePt(DartPoint, FSideWaist, LegLength, DartAngle * udtStyle.NumFWaistDarts, FSideWaist)

            dpP0.X = FSideHip.X
            ' A point 0.25 above the hip is turned with the others and becomes P4, the middle
            ' point of the side-waist-to-hip arc.
            dpP0.Y = FSideHip.Y + 0.25

            LegLength = LINELENGTH(DartPoint, dpP0)
            LinePt(DartPoint, dpP0, LegLength, DartAngle * udtStyle.NumFWaistDarts, P4)

            LegLength = LINELENGTH(DartPoint, FSideHip)
            ' FSideHip is overwritten here, which is why FCfWaistPt saved its earlier value.
            LinePt(DartPoint, FSideHip, LegLength, DartAngle * udtStyle.NumFWaistDarts, FSideHip)
            'draw first front dart and lines
            'CfWaistPt to the dart
            AddLineBP(CfWaistPt, RDart1)
            ' FCwd records the waist distance from centre front to the first pleat's right leg.
            FCwd = LINELENGTH(CfWaistPt, RDart1)

            'rdart1,ddartpt1 leg
            DrawDartLeg(RDart1, DartPt1)

            'ldart1,dartpt1 leg
            DrawDartLeg(LDart1, P2)

            'connection to second front leg
            P0 = LocateMid1(RDart1, LDart1)
            ' The pleat's top edge peaks 0.125 above the midpoint of its two legs, and the fold
            ' line runs from that peak to the midpoint of the two tips.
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

                ' The waist segment between the two pleats, joining the first pleat's left leg to
                ' the second's right leg.
                AddLineBP(LDart1, RDart2)
            End If

            ' The last waist segment starts from whichever pleat is outermost.
            If udtStyle.NumFWaistDarts = 2 Then
                AddLineBP(LDart2, FSideWaist)
            Else
                AddLineBP(LDart1, FSideWaist)
            End If

            ' The side waist curves to the hip through P4.
            AddArcBP(FSideWaist, P4, FSideHip)
            'OUTER LEG SEAM
            dpP1.X = FSideHip.X
            ' The side-seam stub runs 1 + HipShape below the hip, for example 1.5 when HipShape is
            ' 0.5.
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)
            'INSEAM TO CREASE (LOWER INSEAM SS)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            ' The arc length is kept so that the crotch length can add the straight front seam to
            ' it.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                ' Closure 9 (cut-on fly) marks the centre-front seam instead of drawing it as a
                ' cut line.
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            ' Crotch length is the straight centre-front segment plus the crotch curve.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            DrawPleatedPantsFrontSSInseam(FCfWaistPt, FSideHip, FSideWaist, FCrotchExt, FCrotchPt,
                      FGrain, FHem, Ss, Inseam)
            ' This routine tests the hemline by its text, while the other routines test
            ' udtStyle.PantsHemline = 5.
            If udtStyleText.PantsHemline = "Cuffs" Then

                Select Case udtStyle.PantLegStyle
                    ' The skinny cuff gets the hip stub end and a point whose X is FCrotchExt -
                    ' 0.75 and whose Y is FCrotchPt.Y - FCrotchExt.
                    Case 2  'Skinny Slack
                        dpP0.X = FSideHip.X 'waist band height
                        dpP0.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4 'Straight Slack
                        ' The straight-leg cuff points lie at knee level, either side of the
                        ' grainline, at half the hem width pulled in by KneeCir. For example, with
                        ' side-hip X 10, FGrain 5, FHem 8 and KneeCir 1, X is 12 here and 18
                        ' below.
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

            ' Seam allowance for layer 108 is added only when SeamAll is positive, after every
            ' outline has been drawn.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' The label goes at half the side-hip X, 4 below the centre-front waist.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
        Catch exp As Exception
            ' The method name is taken by reflection so that the error report names the routine
            ' that failed.
            Dim Source As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, exp)
        End Try


    End Sub
    ''' <summary>
    ''' Hip-hugger front: no darts or pleats. The side waist curves to the hip and the waist is a
    ''' straight line to centre front.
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

            dpP1.X = FSideHip.X
            ' The side curve bows through a point 0.25 above the hip.
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            AddLineBP(FSideWaist, CfWaistPt)
            ' Waist length here is the straight side-to-centre-front distance.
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
            ' Closure 21 adds the side button opening on the front.
            If udtStyle.LClosure = 21 Then  'Side Button Closure
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            ' Unlike the pleated front, this routine passes the knee height SsAtKnee.Y to the seam
            ' routine.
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
            ' The label sits 5 below the waist here, rather than 4 as in the other fronts.
            dpP0.Y = CfWaistPt.Y - 5
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
        Catch exp As Exception
            Dim Source As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, exp)
        End Try

    End Sub
    ''' <summary>
    ''' Back piece on layer 112. It has no Try block, so any exception goes to the caller, and
    ''' SeparatePieces runs only if every earlier step succeeds.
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

        ' The back grainline is placed BGrain to the minus-X side of the side hip, mirroring the
        ' front's plus offset.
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
        ' Back crotch length is the straight centre-back segment plus the back crotch curve.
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

                    ' The skinny back cuff uses BCrotchPt directly instead of a computed second
                    ' point.
                    RolledCuff(dpP0, Ss, BCrotchPt, Inseam)
                Case 1, 4 'Straight Slack
                    ' The signs are mirrored from the front: this point is on the plus side of the
                    ' back grainline and the next is on the minus side.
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

        ' The back label is placed by gdBodyWidth at negative X and written with DrawText, not
        ' DrawStyleText.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        ' SeparatePieces runs last, with the front side-hip X and Y 0, after everything on layer
        ' 112 is drawn.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub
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
            ' The side waist is moved straight above the hip, so the pull-on side seam is
            ' vertical.
            FSideWaist.X = FSideHip.X
            ' Rounding to 3 decimals lets nearly equal heights (for example 10.0004 and 10.0001)
            ' count as a level waist and get a straight line. Otherwise the waist is an arc
            ' through a point 3 to the left and 0.01 lower.
            If Math.Round(CfWaistPt.Y, 3) = Math.Round(FSideWaist.Y, 3) Then
                ' The waist starts at X 0 at centre-front height, not at CfWaistPt.X.
                dpP0.X = 0

                dpP0.Y = CfWaistPt.Y

                AddLineBP(dpP0, FSideWaist)
                gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
            Else

                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y

                dpP1.X = 0 - 3.0#
                dpP1.Y = CfWaistPt.Y - 0.01

                AddArcBP(dpP0, dpP1, FSideWaist)
                gdFWaistLength = LENGTHOFARC(dpP0, dpP1, FSideWaist)
            End If


            Select Case udtStyle.LClosure
                ' With closure 21 the side seam above the hip is marked rather than drawn, leaving
                ' room for the side opening added below.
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
            ' A seated figure gets both the crotch tuck and a front hip dart on this pattern.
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

End Module
