' Drafts two-panel pant pattern pieces, back and front, in the active CAD drawing. Each piece is
' split by a line running straight down from a waist dart point to the level of Ss, which gives a
' center panel and a side panel on separate layers: 112/113 for the back and 108/109 for the
' front. Both routines first fill the shared module-level points and widths through
' GetPantDimensions, then the leg length, then the knee points, and only then derive the dart.
' Every later drawing step reads those points, so that order must hold. Crotch, waist and knee
' measurements go into module-level totals, and each routine ends by passing placement offsets to
' SeparatePieces.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module modSlackStyles
    

    ''' <summary>
    ''' Draws the back panel on layer 112 and the side back panel on layer 113. It also sets
    ''' gdBCrotchLength, gdBWaistLength and, when the leg reaches the knee, gdBKneeWidth. It has no
    ''' error handler, so any exception propagates to the caller.
    ''' </summary>
    Friend Sub PrincessSeamPantBack()
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
        ' Supplies the dart legs and dart point that every later step on both back layers measures
        ' from.
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)
        ' For these waist styles both dart legs sit on the dart point's X, so the dart has no
        ' width. Center back moves to -gdBodyWidth, and the side waist moves to the hip's X so the
        ' side seam becomes vertical.
        If udtStyle.LWaist = 3 Or udtStyle.LWaist = 4 Then
            RDart1.X = DartPt1.X
            LDart1.X = DartPt1.X
            CbWaistPt.X = -gdBodyWidth
            BSideWaist.X = BSideHip.X
        End If
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        ' Wild cut recomputes center back, the left dart leg and the dart point through LinePt.
        ' Each call uses that point's current distance from BSideHip and the negated angle, so the
        ' back panel is reshaped before any of it is drawn.
        If udtStyle.WildCut = True Then
            dAngle = DEG2RAD(gdWildCutAngle)
            LegLength = LINELENGTH(BSideHip, CbWaistPt)
            LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)
            LegLength = LINELENGTH(BSideHip, LDart1)
            LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)
            LegLength = LINELENGTH(BSideHip, DartPt1)
            LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddLineBP(CbWaistPt, LDart1)
        Else
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddLineBP(CbWaistPt, LDart1)
        End If
        ' Princess seam: a vertical line from the dart point down to the Y of Ss. The side back
        ' layer repeats this line so that each panel has its own closed edge.
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)
        ' The knee line is drawn only when the finished length exceeds KneeDepth less
        ' gdCrotchDepth. Otherwise gdBKneeWidth keeps whatever value it held before. The knee Y is
        ' waist Y minus KneeDepth plus SsDrop.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP1.X = DartPt1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(InseamAtKnee, dpP1)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
        End If
        ' The crotch length is the arc length from mid hip through mid crotch to the crotch point,
        ' plus the straight center back from waist to mid hip.
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        ' The two back grainlines are 4 apart. With BSideHip.X = 0 and BGrain = 5, this one is at
        ' X -7 and the side back one at -3. Both run from hip level to 2 above Ss.
        dpP0.X = BSideHip.X - (BGrain + 2.0#)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BGrain + 2.0#)
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        ' The wild cut angle reused here is the dAngle set in the back panel branch above. That
        ' branch must run first for this one to see the same angle.
        If udtStyle.WildCut = True Then
            LegLength = LINELENGTH(BSideHip, RDart1)
            LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)
            LegLength = LINELENGTH(BSideHip, BSideWaist)
            LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)
            AddLineBP(RDart1, BSideWaist)
            ' The back waist length sums only the two panel edges, center back to left leg and
            ' right leg to side waist, so the dart intake is excluded.
            gdBWaistLength = LINELENGTH(CbWaistPt, LDart1)
            gdBWaistLength += LINELENGTH(RDart1, BSideWaist)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        Else
            AddLineBP(RDart1, BSideWaist)
            gdBWaistLength = LINELENGTH(CbWaistPt, LDart1)
            gdBWaistLength += LINELENGTH(RDart1, BSideWaist)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            ' By default the side seam is an arc from hip to waist through a point 0.25 above the
            ' hip. Waist styles 3 and 4 use a straight line instead, because their side waist was
            ' moved onto the hip's X.
            Select Case udtStyle.LWaist
                Case 3, 4
                    Select Case udtStyle.LClosure
                        Case 21
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    AddArcBP(BSideHip, dpP1, BSideWaist)
            End Select
        End If
        FilledRectangleMarking(BSideHip)

        ' A short mark runs down the side from the hip point, 1 plus HipShape long. For example,
        ' HipShape 0.5 gives 1.5.
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0# + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)
        ' Adds the side back knee segment, from the seam to SsAtKnee, to the back panel's width.
        ' The knee Y here reads BSideWaist after any wild cut change.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP0.X = DartPt1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(dpP0, SsAtKnee)
            gdBKneeWidth += LINELENGTH(dpP0, SsAtKnee)
        End If

        dpP0.X = BSideHip.X - (BGrain - 2.0#)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BGrain - 2.0#)
        dpP1.Y = Ss.Y + 2.0#
        DrawGrainline(dpP0, dpP1)
        ' When closure code 21 is set, the side seam above was drawn with DrawMarkings instead of
        ' a line, and the side closure is added here.
        If udtStyle.LClosure = 21 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        DrawPrincessPantsBackSSInseam(DartPt1, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                DrawPrincessPantsBackHemline(DartPt1, Ss, Inseam, BSideHip)
        End Select
        ' Seated figures get an extra hip dart on the side back layer. Seam allowances are added
        ' per layer only when SeamAll is positive.
        If udtMeas.SeatedFigure = True Then DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)
        ' Labels sit 4 below center back waist, 3 apart in X, and each label uses the layer number
        ' passed to DrawText.
        dpP0.X = -(gdBodyWidth - 1.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        dpP0.X = -(gdBodyWidth - 4.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Side Back"
        DrawText(dpP0, 113)
        ' For garment type 5 the Y offset depends on ULength. With CfWaistPt.Y = 0, codes 1 and 3
        ' give -3, code 2 gives -7, and others give 0. The back always sits 3 left of the side
        ' back.
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = FSideHip.X - 3.0#
                        dpP0.Y = -(CfWaistPt.Y + 3.0#)
                    Case 2
                        dpP0.X = FSideHip.X - 3.0#
                        dpP0.Y = -(CfWaistPt.Y + 7.0#)
                    Case Else
                        dpP0.X = FSideHip.X - 3.0#
                        dpP0.Y = -CfWaistPt.Y
                End Select
                SeparatePieces(112, dpP0)
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = FSideHip.X
                        dpP0.Y = -(CfWaistPt.Y + 3.0#)
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = -(CfWaistPt.Y + 7.0#)
                    Case Else
                        dpP0.X = FSideHip.X
                        dpP0.Y = -CfWaistPt.Y
                End Select
                SeparatePieces(113, dpP0)
            Case Else
                dpP0.X = FSideHip.X - 3.0#
                dpP0.Y = 0.0#
                SeparatePieces(112, dpP0)
                dpP0.X = FSideHip.X
                dpP0.Y = 0.0#
                SeparatePieces(113, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front panel on layer 108 and the side front panel on layer 109, mirroring the back
    ''' routine. The dart is derived here rather than by a helper.
    ''' </summary>
    Friend Sub PrincessSeamPantElasticFront()
        ' Any exception is reported through GeneralError with this method's name, and the rest of
        ' the drafting is skipped.
        Try
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            Dim dwrDart As Double
            ' Garment type 5 with ULength 0 gets a dart of real width. ULength 3 takes its leg X
            ' values from gdpEmpireFRDart and gdpEmpireFLDart. Every other case gets a zero-width
            ' dart.
            If giGarmentType = 5 Then
                If udtStyle.ULength = 0 Then
                    GetFrontDartPoint(DartPt1, dpP0)
                    ' Half the width goes to each side of the dart point. For example, a width of
                    ' 1 puts the legs 0.5 either side of DartPt1.X, both at center front waist Y.
                    dwrDart = GetFrontDartWidth(FWaist, Math.Abs(FSideHip.X))
                    If dwrDart <> 0 Then dwrDart /= 2
                    RDart1.X = DartPt1.X + dwrDart
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = DartPt1.X - dwrDart
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                ElseIf udtStyle.ULength = 3 Then
                    GetFrontDartPoint(DartPt1, dpP0)
                    RDart1.X = gdpEmpireFRDart.X
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = gdpEmpireFLDart.X
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                Else
                    ' The dart is placed along the waist from center front at FDartPosition. Both
                    ' legs and the point share its X, and the point sits LFDartLength below the
                    ' waist. With the waist at Y 0 and a length of 4, the point is at Y -4.
                    Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = RDart1.X
                    LDart1.Y = RDart1.Y
                    DartPt1.X = RDart1.X
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                End If
            Else
                Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
                RDart1.Y = CfWaistPt.Y
                LDart1.X = RDart1.X
                LDart1.Y = RDart1.Y
                DartPt1.X = RDart1.X
                DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
            End If

            ' Moves the side waist onto the hip's X so the side seam drawn later is vertical.
            FSideWaist.X = FSideHip.X
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            FCenterHem.X = RDart1.X
            FCenterHem.Y = Ss.Y

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' Waist codes 2, 3, 5 and 12 draw a casing. Codes 1, 9 and 13 draw the plain waist
            ' edge and set gdFWaistLength. Any other code draws no front waist and leaves
            ' gdFWaistLength unchanged.
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12
                    DrawPantsGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, LDart1, FSideHip)
                Case 1, 9, 13
                    AddLineBP(CfWaistPt, RDart1)
                    ' This adds the two panel waist edges and leaves out the dart intake.
                    gdFWaistLength = LINELENGTH(CfWaistPt, RDart1)
                    gdFWaistLength += LINELENGTH(LDart1, FSideWaist)
            End Select
            ' Sets layer 108 and its color again so the dart leg is drawn on the front piece after
            ' the waist branch.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            ' The front crotch length is built the same way as the back one. Closure 9 draws
            ' center front as markings, and CutOnFlyFront is added near the end.
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            ' Same knee condition as the back. The front panel's share runs from the seam to
            ' InseamAtKnee, and the side front adds its part below.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, InseamAtKnee)
                gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)
            End If
            ' The front grainline sits 1 to the side of the seam. It starts at hip depth below
            ' center front waist and ends 2 above Ss.
            dpP0.X = DartPt1.X + 1.0#
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)
            ' The seated figure tuck is a center line at hip level between FMidHip and the seam,
            ' with markings 0.5 above and 0.5 below it.
            If udtMeas.SeatedFigure = True Then 'Draw front crotch tuck
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)
            End If

'SIDE FRONT
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            ' The side front waist edge appears only for the same waist codes that set
            ' gdFWaistLength above.
            Select Case udtStyle.LWaist
                Case 1, 9, 13
                    AddLineBP(FSideWaist, LDart1)
            End Select
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            ' Closure 21 draws the side seam as markings and later adds FrontSideButtonClosure.
            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(FSideWaist, FSideHip)
                Case Else
                    AddLineBP(FSideWaist, FSideHip)
            End Select
            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                dpP1.X = DartPt1.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(SsAtKnee, dpP1)
                gdFKneeWidth += LINELENGTH(SsAtKnee, dpP1)
            End If
            ' The side front grainline sits FGrain less 2 from the hip's X and spans the same
            ' heights as the front one.
            dpP0.X = FSideHip.X + (FGrain - 2.0#)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = FSideHip.X + (FGrain - 2.0#)
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)
            DrawPrincessPantsFrontSSInseam(DartPt1, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    DrawPrincessPantsFrontHemline(DartPt1, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
            End Select
            ' Labels sit 1 below the dart point's Y, which is LFDartLength plus 1 below the waist.
            ' The front label uses DrawStyleText and the side front uses DrawText.
            dpP0.X = FSideHip.X + (FGrain + 0.5)
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0#)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
            dpP0.X = FSideHip.X + 2.0#
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0#)
            gsPieceName = "Side Front"
            DrawText(dpP0, 109)
            If udtMeas.SeatedFigure = True Then DrawPantsCrotchTuck(DartPt1, FSideHip)
            If udtMeas.SeatedFigure = True Then DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)
            If udtStyle.LClosure = 21 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)

            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)

            ' For garment type 5 both pieces get the same Y offset as on the back. The front gets
            ' X 0 and the side front gets X -4.
            Select Case giGarmentType
                Case 5
                    Select Case udtStyle.ULength
                        Case 1, 3
                            dpP0.Y = -(CfWaistPt.Y + 3.0#)
                        Case 2
                            dpP0.Y = -(CfWaistPt.Y + 7.0#)
                        Case Else
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    dpP0.X = 0.0#
                    SeparatePieces(108, dpP0)
                    dpP0.X = -4.0#
                    SeparatePieces(109, dpP0)
                    ' Records the vertical offset in gdSloperYOffset. With ULength 0 it also moves
                    ' both front layers to 100 and 102.
                    gdSloperYOffset = -CfWaistPt.Y
                    If udtStyle.ULength = 0 Then ChangeJumpsuitLayers(108, 100)
                    If udtStyle.ULength = 0 Then ChangeJumpsuitLayers(109, 102)
                ' Otherwise only the side front is passed an offset, 4 to the left. The front
                ' panel gets no SeparatePieces call.
                Case Else
                    dpP0.X = -4.0#
                    dpP0.Y = 0.0#
                    SeparatePieces(109, dpP0)
            End Select
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub


End Module
