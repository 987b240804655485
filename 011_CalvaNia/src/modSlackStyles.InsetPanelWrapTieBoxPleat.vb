' Drafts flat pattern pieces for three slack styles and one accessory: a pull-on front split into
' an inset panel and a front leg, a box-pleated front and back, and a rectangular wrap tie. Each
' pant routine first calls GetPantDimensions, then the front or back length and knee-line
' routines, and only then draws, because later steps read the points those calls fill in. The
' routines share module-level points and scratch values such as dpP0, dpP1, Ss, Inseam and
' LegLength, which are overwritten between steps. Layer numbers group the entities of each piece,
' so AddSeams and SeparatePieces act on one piece at a time.
Imports System.Math
Imports System.Reflection

Partial Module modSlackStyles
    ''' <summary>
    ''' Splits the front into two pieces that share one curve. The upper inset panel goes on layer
    ''' 131 and the lower front leg on layer 108. Errors are passed to GeneralError.
    ''' </summary>
    Friend Sub PullOnPantsInsetPanelFront()
        Try
            Dim PBand As Point2d, PKneeWidth As Point2d, dpWaistbandWidth As Double
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee) ' changed to give knee line point values
            ' Only the all-around elastic style (3) changes anything here: it moves the side waist
            ' out to the side hip X.
            Select Case udtStyle.LWaist 'check waistline style
                Case 0 'No Waist Style
                Case 1 'Side Elastic
                Case 2 'Elastic back
                Case 3 'ALL around Elastic
                    FSideWaist.X = FSideHip.X
            End Select
            ' Keeps the yoke above the hip line. For example, with HipDepth 8 and LYokeDepth 9,
            ' the depth becomes 7, and the setting itself is changed.
            If udtSetting.LYokeDepth > udtSetting.HipDepth Then udtSetting.LYokeDepth = udtSetting.HipDepth - 1
            LegLength = LINELENGTH(CfWaistPt, FMidHip)
            ' PBand marks the panel's bottom on the centre front, with Y decreasing downward. If
            ' the CF-to-mid-hip distance is shorter than the yoke, the band stops 0.5 above that
            ' distance. The side point is placed 2 units above the band depth in either case.
            If LegLength > udtSetting.LYokeDepth Then
                PBand.X = 0
                PBand.Y = CfWaistPt.Y - udtSetting.LYokeDepth
                Locate(FSideWaist, FSideHip, udtSetting.LYokeDepth - 2, PKneeWidth)
            Else
                PBand.X = 0
                PBand.Y = CfWaistPt.Y - (LegLength - 0.5)
                Locate(FSideWaist, FSideHip, LegLength - 2.5, PKneeWidth)
            End If
            ' Everything from here to the next SetLayer belongs to the inset panel piece on layer
            ' 131.
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            FSideWaist.X = FSideHip.X
            DrawCF(CfWaistPt, PBand)
            ' Takes the handle of the CF line just drawn so it can be tagged as the mirror line
            ' for the panel.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
            DrawMarkings(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ' Height of the extension drawn above the waist: twice the band width plus seam plus
            ' 0.125. For example, width 1.25 and seam 0.625 give 3.25.
            dpWaistbandWidth = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125
            With dpP0
                .X = CfWaistPt.X
                .Y = CfWaistPt.Y
            End With
            With dpP1
                .X = CfWaistPt.X
                .Y = CfWaistPt.Y + dpWaistbandWidth
            End With
            ' These three segments outline the extension: up from the CF waist, across to the side
            ' one seam allowance inside FSideHip.X, then back down to the side-waist level.
            DrawHemlineSeam(dpP0, dpP1)
            With dpP0
                .X = CfWaistPt.X
                .Y = CfWaistPt.Y + dpWaistbandWidth
            End With
            With dpP1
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
            ' The curve bulges 0.25 toward negative X from PBand and ends at PKneeWidth. The same
            ' curve is drawn again on layer 108 so both pieces share an identical seam.
            AddArcBP(PBand, dpP0, PKneeWidth)
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = PBand.Y - udtSetting.SeamAll
                DrawCF(PBand, dpP0)
                AddSeams(131, colYFront, True)
            End If
            ' Front leg piece below the inset panel, on layer 108.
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
            ' Draws the knee line only when the finished length reaches past the knee depth
            ' measured below the crotch depth, and records the knee width.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                'draw knee line adjustment
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            With dpP0
                ' The grain line is offset FGrain from the side-hip X and runs to 2 units above
                ' the side-seam hem point.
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
            ' Hemline style 5 (drawstring) replaces the normal hem with a rolled cuff. Peg leg (2)
            ' uses crotch-based points. Paper bag and loose fit (1, 4) use knee points set inward
            ' from the grain line by half the hem minus KneeCir. Any other leg style draws no hem
            ' here.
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
            ' Moves the inset panel layer away from the front leg by the offset (0, 3), so the two
            ' pieces no longer overlap.
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the tie as a rectangle. Its length is twice the combined front and back hip width, and
    ''' its height is the waistband width. For example, hip widths of 10 and 9 give a 38-unit strip.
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
        P0.Y = P0.Y - 0.375
        gsPieceName = "Cut 4"
        DrawTextToAngle(P0, 0)
        If udtSetting.SeamAll > 0 Then
            AddSeams(131, colYFront, False)
        End If
        ' The piece is shifted by one full tie length in negative X, and upward to 4 units above
        ' gdSideseam.
        P0.X = -((FHipWidth + BHipWidth) * 2)
        P0.Y = gdSideseam + 4
        SeparatePieces(131, P0)
    End Sub
    ''' <summary>
    ''' Builds a one-pleat front by widening the leg on the side-seam side by twice PleatWidth. It
    ''' replaces the front dart with pleat lines: two fold markings, a centre line and a top edge.
    ''' </summary>
    Friend Sub BoxPleatSlacks()
        Try
            Dim dPStraps As Double
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee) ' changed to give knee line point values
            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
            'POSITION PLEATS AWAY FROM CF
            dPStraps = udtSetting.PleatWidth * 2
            FSideWaist.X = FSideWaist.X - dPStraps
            FSideHip.X = FSideHip.X - dPStraps
            Ss.X = Ss.X - dPStraps
            AddLineBP(CfWaistPt, RDart1)
            ' LegLength temporarily holds the CF waist to dart segment, and it is used for the
            ' waist length further down.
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
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = DartPt1.X - dPStraps
            dpP0.Y = DartPt1.Y
            AddLineBP(dpP0, DartPt1)
            dpP0.X = LDart1.X - dPStraps
            dpP0.Y = LDart1.Y
            AddLineBP(dpP0, FSideWaist)
            ' The finished waist adds only the two outer waist segments, so the pleat depth is not
            ' counted in gdFWaistLength.
            gdFWaistLength = LegLength + LINELENGTH(dpP0, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' Side curve from the shifted side waist to the side hip, passing through a point 0.25
            ' above the hip.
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
            ' LegLength is reused here for the crotch curve's arc length, which gdFCrotchLength
            ' adds to the straight CF segment.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ' Closure 9 (cut on fly) shows the CF only as a marking, and its fly extension is
            ' drawn after the hemline. Closure 21 adds side button details.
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
            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            ' The label sits halfway between the CF and the shifted side hip, one unit below the
            ' dart depth.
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
    ''' Mirrors BoxPleatSlacks for the back on layer 112. The pleat shifts toward positive X, away
    ''' from the centre back. Unlike the front, this routine has no error handler.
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
        ' The dart point depth is reset from LBDartLength, taken from the CB waist Y, overriding
        ' the value from CalcOneBackPantDartPoint.
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        ' On the back, the CB waist line runs to LDart1, and RDart1 is the dart leg that gets
        ' shifted by the pleat.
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
        ' As on the front, the back waist length excludes the pleat: the CB-to-dart segment plus
        ' the shifted dart-to-side segment.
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
        ' The back crotch length is the straight CB-to-mid-hip segment plus the crotch arc length
        ' measured just above.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtStyle.LClosure = 21 Then 'side button closure
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If
        ' The label X depends on gdBodyWidth, and the separation offset is computed from
        ' FSideHip.X as it stands at this point.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        dpP0.X = FSideHip.X - 6
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub
End Module
