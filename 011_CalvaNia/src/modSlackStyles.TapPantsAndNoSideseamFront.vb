' Drafts the front and back pieces of tap pants and the front of no-sideseam darted slacks on the
' CAD layers 108 (front) and 112 (back). Each front routine is the entry point: it draws its
' piece, adds seam allowance when one is set, and then calls the matching back routine. State
' passes between the routines through shared module variables such as Sideseam, FSideWaist,
' LegLength, the scratch points dpP0, dpP1, P0 and P2, and globals like gdSloperYOffset and the
' crotch lengths. The back routine overwrites several of these, so values read after the front
' finishes belong to the back piece.
Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures

Partial Module modSlackStyles

    ''' <summary>
    ''' Draws the tap pants front between the hip line at Y = 0 and the waist at Y = Sideseam, with
    ''' center front at X = 0 and the side seam at X = -HipLength. It then calls TapPantsBack inside
    ''' its own Try, so an exception in the back piece is also reported under this method's name.
    ''' </summary>
    Friend Sub TapPantsFront()
        Dim WaistLength As Double, HipLength As Double
        Try
            Sideseam = udtSetting.HipDepth

            ' The waistband style sets the center front height and the height of the waistband
            ' block drawn above the waist; case 1 leaves WaistLength at 0 because it draws no
            ' block.
            Select Case udtStyle.LWaist
                Case 1 ' self fabric waistband
                    CFront = Sideseam - 0.125
                Case 3 ' waistband width plus seam allowance on the hip
                    CFront = Sideseam
                    ' With WaistbandWidth 1.25 and SeamAll 0.625 this gives 2.5 + 0.625 + 0.125 =
                    ' 3.25, while the Case Else formula gives 2.5 + 2 + 0.625 + 0.25 = 5.375.
                    WaistLength = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125
                Case Else
                    CFront = Sideseam
                    WaistLength = udtSetting.WaistbandWidth * 2 + 2 + udtSetting.SeamAll + 0.25
            End Select
            ' A quarter of the eased hip, e.g. (38 + 2) / 4 = 10, so the side seam sits at X =
            ' -10.
            HipLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
            FCrotchExt = 3.5
            FSideWaist.X = -HipLength
            FSideWaist.Y = Sideseam
            ' TapPantsBack later overwrites this with CBack.
            gdSloperYOffset = CFront
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            dpP0.X = 0
            dpP0.Y = 0.5
            ' The center front starts 0.5 above the hip line, so LegLength here is CFront - 0.5.
            dpP1.X = 0 ' center leg
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            LegLength = LINELENGTH(dpP0, dpP1)
            dpP1.X = -HipLength
            dpP1.Y = 0
            AddLineBP(FSideWaist, dpP1)
            dpP0.X = 0 ' center waist
            dpP0.Y = 0
            ' Crotch extension point, 3.5 in front of center and gdCrotchDepth + 0.75 below the
            ' center front waist height.
            dpP1.X = FCrotchExt
            dpP1.Y = CFront - (gdCrotchDepth + 0.75)
            Locate(dpP1, dpP0, 0.25, P2) ' labeled 4.5 in book; 0.25 from cc line
            P2.Y = P2.Y - 0.15 ' up 0.15 per book
            dpP0.X = 0 ' center leg
            dpP0.Y = 0.5
            AddArcBP(dpP0, P2, dpP1)
            ' Only the curve and the center front line are summed; the short crotch-end segment
            ' drawn below is not included.
            gdFCrotchLength = LENGTHOFARC(dpP0, P2, dpP1) + LegLength  ' approximation
            ' P0 is first placed 1.5 from the crotch point along the line toward center, then
            ' turned by gdRAngle to form the crotch end.
            Locate(dpP1, dpP0, 1.5, P0)
            LinePt(dpP1, P0, 1.5, gdRAngle, P0) ' crotch angle
            dpP1.X = FCrotchExt
            dpP1.Y = CFront - (gdCrotchDepth + 0.75)
            AddLineBP(dpP1, P0)
            ' now draw line from hip to crotch
            dpP0.X = -HipLength
            dpP0.Y = 0
            ' LegLength is reused for the hip-to-crotch line once the crotch length has been
            ' stored.
            LegLength = LINELENGTH(dpP0, P0)
            Locate(dpP0, P0, LegLength / 2, dpP1)
            ' Raising the midpoint 0.25 makes the hip-to-crotch line a gentle curve instead of a
            ' straight one.
            dpP1.Y = dpP1.Y + 0.25
            AddArcBP(dpP0, dpP1, P0)

            dpP0.X = -1
            dpP0.Y = 0
            dpP1.X = -1
            dpP1.Y = Sideseam - 2
            DrawGrainline(dpP0, dpP1)

            ' Waist treatment by style; any LWaist value other than 1, 2 or 3 draws nothing at the
            ' waist.
            Select Case udtStyle.LWaist
                Case 1 ' self fabric waistband, draw horizontal line to front
                    dpP0.X = 0
                    dpP0.Y = CFront
                    AddLineBP(dpP0, FSideWaist)
                    ' Because CFront is 0.125 below Sideseam, this waist line slopes slightly and
                    ' its length is stored for later matching.
                    gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                Case 2 ' block waist on seam
                    dpP0.X = 0
                    dpP0.Y = CFront
                    DrawMarkings(dpP0, FSideWaist)
                    ' Case 2 outlines a block WaistLength tall above the waist, inset by SeamAll
                    ' from both center front and side.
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
                    ' Two extra marking lines sit at WaistbandWidth + 0.125 and 1 beyond that,
                    ' inside the same block that case 2 draws.
                    dpP0.Y = CFront + (udtSetting.WaistbandWidth + 0.125)
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = CFront + (udtSetting.WaistbandWidth + 0.125)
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

            ' Seam allowance is added to layer 108 only when a positive allowance is set, so a
            ' zero setting leaves the piece at its drafted lines.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            ' The back must be drawn after the front because it reuses Sideseam, FSideWaist and
            ' the scratch points set here.
            TapPantsBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the tap pants back to the left of the front, with center back at X = -gdBodyWidth and
    ''' the side seam HipLength to its right. It has no handler of its own, so failures propagate to
    ''' its caller.
    ''' </summary>
    Friend Sub TapPantsBack()
        Dim WaistLength As Double
        Dim HipLength As Double

        ' draw back sloper
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        Sideseam = udtSetting.HipDepth

        Select Case udtStyle.LWaist
            Case 1 ' self fabric waistband
                ' The back drops 0.25 at center for a self-fabric waistband, twice the front's
                ' 0.125.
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
        ' FSideWaist is reused for the back side waist, replacing the front value; with
        ' gdBodyWidth 24 and HipLength 10 it lands at X = -14.
        FSideWaist.X = -(gdBodyWidth - HipLength)
        FSideWaist.Y = Sideseam
        ' Center back slants 0.5 outward from the waist down to its base 0.5 above the hip line.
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
        ' P0 and P1 are found 0.25 and 0.5 along the line from the center back base toward the
        ' crotch extension point and serve as the arc's middle and end points.
        Locate(dpP0, dpP1, 0.25, P0)
        Locate(dpP0, dpP1, 0.5, P1)
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0.5
        AddArcBP(dpP0, P0, P1)
        ' The straight run from P1 to the crotch point is not counted in this crotch length.
        gdBCrotchLength = LENGTHOFARC(dpP0, P0, P1) + LegLength
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CBack - (gdCrotchDepth + 2)
        AddLineBP(P1, dpP1)

        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CBack - (gdCrotchDepth + 2)
        Locate(dpP1, dpP0, 1.5, P0)
        ' The negated angle turns the crotch end the other way from the front, because the back
        ' piece faces the opposite direction.
        LinePt(dpP1, P0, 1.5, -gdRAngle, P0) ' align angle
        AddLineBP(dpP1, P0)

        ' now draw line from hip to crotch
        dpP0.X = -(gdBodyWidth - HipLength)
        dpP0.Y = 0
        ' As in the front, LegLength is reused here for the hip-to-crotch line after the crotch
        ' length is stored.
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
                ' The back block is outlined with DrawMarkings on all four sides, reaching SeamAll
                ' beyond both center back and side.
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
                ' The back block uses the same fold-line offsets as the front, measured from
                ' CBack.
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

        ' As on the front, seam allowance goes onto the back's layer 112 only when SeamAll is
        ' positive.
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -3
        dpP0.Y = 0
        ' Called after the seams are added, with the point (-3, 0) as its offset for layer 112.
        SeparatePieces(112, dpP0)
        ' This final value replaces the front's CFront offset.
        gdSloperYOffset = CBack 'Back
    End Sub


    ''' <summary>
    ''' Drafts the front of slacks that have no side seam, taking all key points from
    ''' GetPantDimensions, then calls NoSideseamDartedSlacksBack inside the same Try.
    ''' </summary>
    Friend Sub NoSideseamDartedSlacksFront()
        Try
            ' draw front

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            ' Fills the waist, hip, crotch, grain, hem and dart points and the crotch extensions
            ' by reference; everything below depends on them.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt,
                FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            ' Ss and Inseam receive the side-seam and inseam hem points that are then used to set
            ' the knee line.
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' Hemline styles 0 and 3 get the full HemWidth; every other style gets only SeamAll.
            If udtStyle.PantsHemline > 0 And udtStyle.PantsHemline <> 3 Then
                HemAllowance = udtSetting.SeamAll ' if no hemline, don't give hem allowance
            Else
                HemAllowance = udtSetting.HemWidth
            End If

            ' Style 8 draws elastic darts, style 7 a plain waist line, and other styles choose by
            ' dart count.
            Select Case udtStyle.LWaist ' no side seam - cannot have self fabric waistband
                Case 8 ' elastic at natural waist
                    DrawElasticFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case 7 ' no dart waist at natural waist
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case Else
                    ' Dart counts above 3 match no case, so no front waist is drawn and
                    ' gdFWaistLength is not set here.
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

            ' A point 0.25 above the side hip serves as the circle center; the 2 and 2.25 radius
            ' intersections with the side seam give the curve end and its control point.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25 ' center of hip circle
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2, P0) ' get intersect with 2 inch circle
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2.25, P1) ' intercept for control point
            ' Half-fitted legs mark the hip curve and draw a straight line from the side waist to
            ' directly above the side hip; other styles draw the hip curve itself.
            Select Case udtStyle.PantLegStyle
                Case 4 'half fitted
                    DrawArcMarkings(FSideWaist, dpP1, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP0)
                Case Else
                    AddArcBP(FSideWaist, P1, P0)
                    DrawMarkings(FSideHip, P0)
            End Select
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            ' LegLength temporarily holds the front crotch curve length.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                ' For a cut-on fly (closure 9) center front is only marked, since CutOnFlyFront
                ' draws the extension later.
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength ' approximation
            ' With FCrotchExt 2 and FCrotchPt.Y 10 the crotch end curves through (1.5, 9) to
            ' (1.25, 8).
            dpP1.X = FCrotchExt - 0.5
            dpP1.Y = FCrotchPt.Y - (FCrotchExt) / 2
            dpP2.X = FCrotchExt - 0.75
            dpP2.Y = FCrotchPt.Y - FCrotchExt
            AddArcBP(FCrotchPt, dpP1, dpP2) ' end of crotch
            ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

            dpP0.X = FCrotchExt - 0.75 ' back leg center
            dpP0.Y = FCrotchPt.Y - FCrotchExt
            AddLineBP(dpP0, Inseam)
            ' LegLength is reused again, now for the inseam from the crotch end to the inseam hem
            ' point.
            LegLength = LINELENGTH(dpP0, Inseam)

            Select Case udtStyle.PantLegStyle
                Case 2 ' pant leg
                    ' The pant-leg hem curves through a point 1 in from the side and 0.05 above
                    ' it.
                    dpP0.X = Ss.X + 1
                    dpP0.Y = Ss.Y + 0.05
                    DrawHemlineCurve(Ss, dpP0, Inseam)
                    dpP0.X = Inseam.X + udtSetting.SeamAll
                    dpP0.Y = Inseam.Y
                    dpP1.X = FCrotchExt - 0.75 + udtSetting.SeamAll
                    dpP1.Y = FCrotchPt.Y - FCrotchExt ' crotch deming D notch
                    ' P0 is HemAllowance along the seam-allowance inseam toward the crotch; twice
                    ' its angle to the horizontal hem direction mirrors that line across the hem,
                    ' so InseamAtHem follows the folded-up inseam.
                    Locate(dpP0, dpP1, HemAllowance, P0) ' add hem allowance
                    dpP1.X = dpP0.X - HemAllowance
                    dpP1.Y = Ss.Y
                    DartAngle = CalcAngle(dpP0, P0, dpP1)
                    LinePt(dpP0, P0, HemAllowance, DartAngle * 2, InseamAtHem)
                    ' InseamAtHem is always computed here, but the hem allowance outline is drawn
                    ' only when SeamAll is positive.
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
                    ' Half-fitted legs drop the inseam hem corner straight down by HemAllowance
                    ' instead of mirroring it.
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
            ' The cut-on fly is added before seams so that AddSeams works on the finished center
            ' front.
            If udtStyle.LClosure = 9 Then ' cut on fly front
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' The back routine runs last because it relies on the front points and saved hem
            ' values set above.
            NoSideseamDartedSlacksBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
