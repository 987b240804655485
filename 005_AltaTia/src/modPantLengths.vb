' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modPantLengths

    Dim dpP0, dpP1, dpP2, Ss, Inseam As New Point2d
    Dim FHip, BHip, FWaist, BWaist, SDart, Crotch, dAngle, LegLength As Double
    Dim P0, P1, P2, P3, P4, Int1, Int2 As New Point2d
    Dim HemAllowance As Double = 0
    Dim bReturnVal As Boolean = False
    Dim FMidCrotch, BMidCrotch, FMidHip, BMidHip, CfWaistPt, CbWaistPt As New Point2d
    Dim FSideWaist As New Point2d
    Dim BSideWaist As New Point2d
    Dim MidHem, MidKnee, FSideHip, BSideHip As New Point2d
    Dim FDart, BDart As Double
    Dim DartPt1 As New Point2d
    Dim BCrotchPt As New Point2d
    Dim FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt As Double
    Dim FCrotchPt As New Point2d
    Dim MidFlarePt As New Point2d

    ''' <summary>
    ''' Stirrup: each seam continues 2 past the hem, on the side away from the knee, then turns a
    ''' right angle for 1. The two turn points are joined by an arc through Curve, which lies 0.625
    ''' from the hem midpoint toward the knee midpoint. This overwrites the module MidHem and
    ''' MidKnee.
    ''' </summary>
    Friend Sub StirrupsFront(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal FKneeInseam As Point2d, ByVal FKneeSs As Point2d)
        Dim InseamInt, SsInt As New Point2d
        Dim InseamPt, SsPt, Curve As New Point2d
        LocateMid(Inseam, Ss, MidHem)
        LocateMid(FKneeInseam, FKneeSs, MidKnee)
        Locate(MidHem, MidKnee, 0.625, Curve)
        Locate(Inseam, FKneeInseam, -2, InseamInt)
        Locate(InseamInt, Inseam, 1, InseamPt)
        ' The inseam and side seam hooks use opposite right-angle signs. StirrupsBack uses the
        ' reverse pair for the back.
        LinePt(InseamInt, InseamPt, 1, gdRAngle, InseamPt)
        AddLineBP(Inseam, InseamInt)
        AddLineBP(InseamInt, InseamPt)

        Locate(Ss, FKneeSs, -2, SsInt)
        Locate(SsInt, Ss, 1, SsPt)
        LinePt(SsInt, SsPt, 1, -gdRAngle, SsPt)
        AddLineBP(Ss, SsInt)
        AddLineBP(SsInt, SsPt)
        AddArcBP(InseamPt, Curve, SsPt)
    End Sub

    Friend Sub BodysuitBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        BHip = udtMeas.HipCir / 4
        ' BCrotchExt = BHip/3 + 0.75. In BGrain, gdBodyWidth cancels, leaving 2*BHip/3. HipCir 40
        ' gives BHip 10, BCrotchExt 4.08 and BGrain 6.67.
        BCrotchExt = BHip / 3 + 0.75
        BGrain = (gdBodyWidth + BHip / 3 - (gdBodyWidth - BHip)) / 2
        Crotch = gdCrotchDepth + udtSetting.CrotchEase
        BHem = udtSetting.PantHemCir / 2
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'CF
            dpP0.X = -(gdBodyWidth - BHip + BGrain + BHem / 2 + udtSetting.KneeCir)
            dpP0.Y = -udtSetting.KneeDepth
            'CB
            dpP1.X = -(gdBodyWidth - BHip + BGrain - BHem / 2 - udtSetting.KneeCir) 'Inseamline
            dpP1.Y = -udtSetting.KneeDepth

            Dim MidKneeCB As Point2d
            LocateMid(dpP0, dpP1, MidKneeCB)

            dpP0.X = MidKneeCB.X
            dpP0.Y = -35

            'Crotchpoint is distance past Crotch to Knee as measured on the grainline
            Locate(MidKneeCB, dpP0, udtSetting.PantsFinLength - (udtSetting.KneeDepth - Crotch), P0)
            Inseam.X = P0.X - BHem / 2
            Inseam.Y = P0.Y
            Ss.X = Inseam.X + BHem
            Ss.Y = Inseam.Y
        Else
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = -Crotch
            dpP1.X = -(gdBodyWidth - BHip + BGrain + BHem / 2)
            dpP1.Y = -udtSetting.KneeDepth + 0.25
            dpP2.X = -(gdBodyWidth - BHip + BGrain + BHem / 2)
            dpP2.Y = -udtSetting.KneeDepth

            LocatePtArc(dpP0, dpP1, dpP2, udtSetting.PantsFinLength, Inseam)
            Ss.X = Inseam.X + BHem
            Ss.Y = Inseam.Y
        End If
    End Sub

    Friend Sub StirrupsBack(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BKneeInseam As Point2d, ByVal BKneeSs As Point2d)
        Dim InseamInt, SsInt As New Point2d
        Dim InseamPt, SsPt, Curve As New Point2d
        LocateMid(Inseam, Ss, MidHem)
        LocateMid(BKneeInseam, BKneeSs, MidKnee)
        Locate(MidHem, MidKnee, 0.625, Curve)
        Locate(Inseam, BKneeInseam, -2, InseamInt)
        Locate(InseamInt, Inseam, 1, InseamPt)
        LinePt(InseamInt, InseamPt, 1, -gdRAngle, InseamPt)
        AddLineBP(Inseam, InseamInt)
        AddLineBP(InseamInt, InseamPt)

        Locate(Ss, BKneeSs, -2, SsInt)
        Locate(SsInt, Ss, 1, SsPt)
        LinePt(SsInt, SsPt, 1, gdRAngle, SsPt)
        AddLineBP(Ss, SsInt)
        AddLineBP(SsInt, SsPt)
        AddArcBP(InseamPt, Curve, SsPt)
    End Sub

    ''' <summary>
    ''' Bodysuit front, built straight from HipCir: FHip = HipCir/4, FCrotchExt = FHip/3, and FGrain
    ''' is their average. HipCir 40 gives 10, 3.33 and 6.67. This overwrites the module fields
    ''' GetPantDimensions fills.
    ''' </summary>
    Friend Sub BodysuitFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        FHip = udtMeas.HipCir / 4
        FCrotchExt = FHip / 3
        FGrain = (FHip + FCrotchExt) / 2
        Crotch = gdCrotchDepth + udtSetting.CrotchEase
        FHem = udtSetting.PantHemCir / 2
        ' Long leg: the hem is centred on the vertical below the knee midpoint, PantsFinLength -
        ' (KneeDepth - Crotch) from the knee. With 28, 22 and 11, that is 17.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'CF
            dpP0.X = -(FHip - FGrain + FHem / 2 + udtSetting.KneeCir)
            dpP0.Y = -udtSetting.KneeDepth

            'CB
            dpP1.X = -(FHip - FGrain - FHem / 2 - udtSetting.KneeCir) 'Inseamline
            dpP1.Y = -udtSetting.KneeDepth

            Dim MidKneeCF As Point2d
            LocateMid(dpP0, dpP1, MidKneeCF)

            dpP0.X = MidKneeCF.X
            ' (MidKneeCF.X, -35) only sets the vertical grain line below the knee midpoint that
            ' Locate follows.
            dpP0.Y = -35

            'Crotchpoint is distance past Crotch to Knee as measured on the grainline.
            'This is the distance between the knee and the Crotchpoint
            Locate(MidKneeCF, dpP0, udtSetting.PantsFinLength - (udtSetting.KneeDepth - Crotch), P0)
            Inseam.X = P0.X + FHem / 2
            Inseam.Y = P0.Y
            Ss.X = Inseam.X - FHem
            Ss.Y = Inseam.Y
            dpP0.X = -(FHip - FGrain - FHem / 2 - udtSetting.KneeCir)
            dpP0.Y = -udtSetting.KneeDepth
            ' gdPantSsLength is measured from the knee point to the side hem end. The short branch
            ' leaves it unchanged.
            gdPantSsLength = LINELENGTH(dpP0, Ss)
        Else
            'CF
            dpP0.X = FCrotchExt
            dpP0.Y = -Crotch
            'CB
            dpP1.X = -(FHip - FGrain - FHem / 2) 'Inseamline in center
            dpP1.Y = -udtSetting.KneeDepth + 0.25
            dpP2.X = -(FHip - FGrain - FHem / 2)
            dpP2.Y = -udtSetting.KneeDepth
            ' Short leg: the inseam end lies PantsFinLength along an arc from (FCrotchExt,
            ' -Crotch) through a point 0.25 above knee depth.
            LocatePtArc(dpP0, dpP1, dpP2, udtSetting.PantsFinLength, Inseam)
            Ss.X = Inseam.X - FHem
            Ss.Y = Inseam.Y
        End If
    End Sub

    ''' <summary>
    ''' Places the front hem ends and stores the front side seam length in gdPantSsLength.
    ''' SlackBackPantLength lays that same length off along the back side seam, so this Sub must run
    ''' before it. It can also rewrite udtStyle.PantLegStyle and udtStyleText.PantLegStyle, and
    ''' every later Sub in the pass then drafts the rewritten style.
    ''' </summary>
    Friend Sub SlackFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                   FMidHip, BMidHip, FSideHip, _
                                   BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, _
                                   BMidCrotch, FWaist, BWaist, FGrain, BGrain, _
                                   FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        ' A leg that ends near or above the knee gets no knee shaping. When PantsFinLength is at
        ' most 5 more than the knee-to-crotch distance, styles 1 and 3 are redrafted as tapered.
        ' With KneeDepth 22 and gdCrotchDepth 10, any PantsFinLength of 17 or less switches.
        ' Culottes and Pegged keep their style.
        If udtSetting.PantsFinLength <= udtSetting.KneeDepth - gdCrotchDepth + 5 Then
            If udtStyleText.LStyle <> "Culottes" And udtStyleText.LStyle <> "Pegged" Then
                If udtStyle.PantLegStyle = 1 Or udtStyle.PantLegStyle = 3 Then
                    udtStyle.PantLegStyle = Pant_Tapered
                    udtStyleText.PantLegStyle = "Tapered"
                End If
            End If
        End If

        ' Style 5 is kept only when PantsFinLength is at least giInseam - 3. With an inseam of 30,
        ' a length of 27 or more keeps style 5 and anything shorter becomes tapered. This test
        ' runs after the one above, so a leg can be switched by either.
        If udtSetting.PantsFinLength < giInseam - 3 Then
            Select Case udtStyle.PantLegStyle
                Case 5
                    udtStyle.PantLegStyle = Pant_Tapered
                    udtStyleText.PantLegStyle = "Tapered"
                Case Else
            End Select
        End If

        Select Case udtStyle.PantLegStyle
            Case Pant_Tapered 'Tapered Pants
                ' The inseam starts at the lower end of the front crotch curve, (FCrotchExt -
                ' 0.75, FCrotchPt.Y - FCrotchExt). The drawing Subs end their front crotch arc at
                ' this same point, so the two must change together. The length laid off is
                ' PantsFinLength less FCrotchExt, which stands in for the crotch-curve part of the
                ' inseam.
                dpP0.X = FCrotchExt - 0.75
                dpP0.Y = FCrotchPt.Y - FCrotchExt
                ' The aim point is the inseam end of a hem FHem wide, centred on the grain line at
                ' FSideHip.X + FGrain. With FSideHip.X = -10, FGrain = 6 and FHem = 8, the inseam
                ' hem end is at X = 0 and the side hem end at X = -8.
                dpP1.X = FSideHip.X + FGrain + FHem / 2
                dpP1.Y = 0
                Locate(dpP0, dpP1, udtSetting.PantsFinLength - FCrotchExt, Inseam)
                ' This horizontal line through the inseam hem end is intersected with the side
                ' seam line P0-P1, so both hem ends come out at the same level.
                P2.X = Inseam.X - 20
                P2.Y = Inseam.Y
                P0.X = FSideHip.X
                ' The side seam is measured from 1 below hip depth, shifted by SsDrop. The tapered
                ' branch of SlackBackPantLength starts the back at the same offset, so both
                ' measured lengths begin at matching heights.
                P0.Y = FSideWaist.Y - (udtSetting.HipDepth + 1) + udtSetting.SsDrop
                P1.X = FSideHip.X + FGrain - FHem / 2
                P1.Y = 0
                FindInt(Inseam, P2, P0, P1, Ss)
                ' Both X values are reset after the intersection, so the hem is exactly FHem wide
                ' about the grain line whatever the seam lines did. Only the Y found above is
                ' kept.
                Inseam.X = FSideHip.X + FGrain + FHem / 2
                Ss.X = FSideHip.X + FGrain - FHem / 2
                ' For wrap pants, the front side moves outward by half the front hip: FSideHip.X =
                ' -10 with FHip = 10 becomes -15. This rewrites the module FSideHip and FSideWaist
                ' fields, not just the returned point.
                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    FSideHip.X = -(Math.Abs(FSideHip.X) + FHip / 2)
                    FSideWaist.X = FSideHip.X
                    Ss.X = FSideHip.X
                End If
                ' The length runs from the hip start point P0 to the side hem end. The back call
                ' reuses it unchanged.
                gdPantSsLength = LINELENGTH(P0, Ss)
            Case 1, 3, 5
                dpP0.X = FCrotchExt - 0.75
                dpP0.Y = FCrotchPt.Y - FCrotchExt
                dpP1.X = FSideHip.X + FGrain + FHem / 2
                dpP1.Y = 0
                Locate(dpP0, dpP1, udtSetting.PantsFinLength - FCrotchExt, Inseam)
                ' Styles 1, 3 and 5 measure the side seam from a knee point instead of the hip.
                ' That point is KneeDepth below the side waist, shifted by SsDrop, and KneeCir
                ' from the side hem edge. gdPantSsLength therefore covers knee to hem only, which
                ' matches the knee start used for these styles in SlackBackPantLength.
                P0.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                P0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                P1.X = FSideHip.X + FGrain - FHem / 2
                P1.Y = 0
                P2.X = Inseam.X - 20
                P2.Y = Inseam.Y
                FindInt(Inseam, P2, P0, P1, Ss)
                Inseam.X = FSideHip.X + FGrain + FHem / 2
                Ss.X = FSideHip.X + FGrain - FHem / 2
                gdPantSsLength = LINELENGTH(P0, Ss)
            ' Style 4 uses a vertical inseam at X = FCrotchExt - 0.75. It is laid off as
            ' PantsFinLength minus the real arc length of the crotch curve, so curve plus straight
            ' inseam add up to PantsFinLength. A length of 30 with an arc of 3.4 lays off 26.6.
            Case 4
                dpP1.X = FCrotchExt - 0.5
                dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                dpP2.X = FCrotchExt - 0.75
                dpP2.Y = FCrotchPt.Y - FCrotchExt
                ' These are the three points the drawing Subs pass to AddArcBP for the style 4
                ' front crotch curve, so the measured and drawn curves agree.
                Dim ArcLength As Double = LENGTHOFARC(FCrotchPt, dpP1, dpP2)
                dpP0.X = FCrotchExt - 0.75
                dpP0.Y = FCrotchPt.Y - FCrotchExt
                dpP1.X = FCrotchExt - 0.75
                dpP1.Y = 0
                Locate(dpP0, dpP1, udtSetting.PantsFinLength - ArcLength, Inseam)
                P2.X = Inseam.X - 20
                P2.Y = Inseam.Y
                P0.X = FSideHip.X
                P0.Y = FSideWaist.Y - (udtSetting.HipDepth + 1)
                ' The style 4 side seam drops straight from the side hip. Its start P0 has no
                ' SsDrop, unlike the tapered start.
                Ss.X = FSideHip.X
                Ss.Y = Inseam.Y
                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    FSideHip.X = -(Math.Abs(FSideHip.X) + FHip / 2)
                    FSideWaist.X = FSideHip.X
                    Ss.X = FSideHip.X
                End If
                gdPantSsLength = LINELENGTH(P0, Ss)
            ' Other leg styles leave Ss, Inseam and gdPantSsLength as they were, and
            ' SlackBackPantLength then uses whatever gdPantSsLength already holds.
            Case Else
        End Select

        ' PantHemMove shifts both hem ends together, to lower X here and to higher X in
        ' SlackBackPantLength. It applies only to styles 1 and tapered. It is added after the hem
        ' is placed, so the hem width stays FHem.
        With udtStyle
            Select Case .PantLegStyle
                Case 1, Pant_Tapered
                    Ss.X = Ss.X - udtSetting.PantHemMove
                    Inseam.X = Inseam.X - udtSetting.PantHemMove
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The gusset length comes from CrotchLength/4, made as two arcs between (0,0) and
    ''' (0,InnerLength) bowing Lobe/2 either side at mid height. CrotchLength 28 gives a length of 7
    ''' and points at ±1.75, 3.5. gdGussetLength, the arc length of one side, places the gusset
    ''' notches on the leg crotch curves.
    ''' </summary>
    Friend Sub PantGusset()
        Dim FCenterPoint As New Point2d
        Dim InnerLength As Double = udtMeas.CrotchLength / 4
        Dim Lobe As Double = InnerLength / 2
        ' Layer 114 is passed again to AddSeams, DrawText and SeparatePieces, and all must match.
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, colLSSBack)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = InnerLength
        dpP2.X = -(Lobe / 2)
        dpP2.Y = Lobe
        FCenterPoint.X = Lobe / 2
        FCenterPoint.Y = Lobe

        AddArcBP(dpP0, dpP2, dpP1)
        AddArcBP(dpP0, FCenterPoint, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        gdGussetLength = LENGTHOFARC(dpP0, dpP2, dpP1)

        'Add marks
        CircleMarking(dpP2)
        CircleMarking(FCenterPoint)
        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)
        If udtSetting.SeamAll > 0 Then
            'Add Seam to both back and front pieces
            AddSeams(114, colLSSBack, True)
        End If

        'Write Notation
        dpP0.X = -0.5
        dpP0.Y = 2
        gsPieceName = "Gusset"
        DrawText(dpP0, 114)

        dpP0.X = 5
        dpP0.Y = 10
        SeparatePieces(114, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front side seam, crotch curve and inseam. Legs longer than the knee-to-crotch
    ''' distance get per-style knee shaping. Shorter legs get a straight side seam and an inseam
    ''' arc. FGrain is ByVal, so the PantHemMove change in style 1 stays local. Ss and Inseam are
    ''' ByRef and are moved by the flare styles.
    ''' </summary>
    Friend Sub DrawPantsFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, _
                                      ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, _
                                      ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal dKneeLine As Double)
        ' The threshold is KneeDepth - gdCrotchDepth: 22 - 10 = 12, so a PantsFinLength of 12 or
        ' less takes the short branch.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Select Case udtStyle.PantLegStyle
                Case Pant_Tapered ' Tapered pants
                    Select Case giGarmentType
                        Case 6 'only do tapered for pant
                            Select Case udtStyleText.LStyle
                                ' No side seam line is drawn for these styles. The inseam alone
                                ' forms the leg edge.
                                Case "No Sideseam", "No Ss Boyfriend" 'No sideseam tapered pants
                                    ' no sideseam, no knee, inseam goes from crotch ext to bottom of pant
                                Case "Wrap Pants"
                                    'Usually do not add sideseam for wrap style but if do then also don't add the hip 1/2"
                                    'so the fold over SS will have the same/correct length
                                    AddLineBP(FSideHip, Ss)
                                Case Else
                                    dpP0.X = FSideHip.X
                                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                                    AddLineBP(dpP0, Ss)
                            End Select
                        Case Else
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select

                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    ' The crotch curve ends at the point SlackFrontPantLength measured the inseam
                    ' from. With FCrotchExt 3 and FCrotchPt.Y -10, the middle point is (2.5,
                    ' -11.5) and the end is (2.25, -13).
                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        ' The gusset notch goes half of gdGussetLength along the crotch curve.
                        ' PantGusset sets gdGussetLength, so it must have run for the notch to
                        ' match the gusset piece.
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 1
                    ' The PantHemMove already applied to the hem by the length Sub is taken off
                    ' the grain here, so the knee points move with the hem.
                    FGrain = FGrain - udtSetting.PantHemMove
                    ' Gathered legs skip both the hip-to-knee side line and the crotch curve.
                    If udtStyleText.LStyle <> "Gathered" Then
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP1.Y = dKneeLine
                        AddLineBP(dpP0, dpP1)
                    End If

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    AddLineBP(dpP0, Ss)

                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    If udtStyleText.LStyle <> "Gathered" Then
                        ' The inseam knee point is KneeCir beyond the inseam hem edge. The crotch
                        ' arc passes through a point 0.25 higher than it.
                        dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = dKneeLine + 0.25
                        dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP2.Y = dKneeLine
                        AddArcBP(FCrotchPt, dpP1, dpP2)
                    End If
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    AddLineBP(dpP0, Inseam)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 3
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    AddLineBP(dpP0, dpP1)

                    'Calculate knee line based on leg length
                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    ' Style 3 flare: Ss is swung about the knee point by the angle for half of
                    ' PantFlare, keeping its distance from the knee. The inseam swings by the
                    ' opposite sign below, so each seam takes half the flare. The back Sub swaps
                    ' both argument order and sign, and these must change as a pair.
                    dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, dpP0)
                    LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
                    AddLineBP(dpP0, Ss)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = dKneeLine
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, dpP1)
                    LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
                    AddLineBP(Inseam, dpP1)
                Case 4
                    Select Case giGarmentType
                        Case 6
                            Select Case udtStyleText.LStyle
                                Case "No Sideseam", "No Ss Boyfriend" 'No sideseam pants
                                    ' no sideseam, no knee, inseam goes from crotch ext to bottom of pant
                                Case "Wrap Pants"
                                    'Usually do not add sideseam for wrap style but if do then also don't add the hip 1/2"
                                    'so the fold over SS will have the same/correct length
                                    AddLineBP(FSideHip, Ss)
                                Case Else
                                    dpP0.X = FSideHip.X
                                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                                    If udtStyleText.LStyle = "Side Placket" Then
                                        DrawMarkings(dpP0, Ss)
                                    Else
                                        AddLineBP(dpP0, Ss)
                                    End If
                            End Select
                        Case Else
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            If udtStyleText.LStyle = "Side Placket" Then
                                DrawMarkings(dpP0, Ss)
                            Else
                                AddLineBP(dpP0, Ss)
                            End If
                    End Select

                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 5
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    AddLineBP(dpP0, dpP1)

                    'Calculate knee line based on Leg length
                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, dpP0)
                    LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    ' dpP1 is the bulge point 0.25 above the hem end. When the knee and hem X
                    ' values round to the same tenth, the seam is drawn as a straight line instead
                    ' of an arc.
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    'If Side Seam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(dpP0, Ss)
                    Else
                        AddArcBP(dpP0, dpP1, Ss)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = dKneeLine
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, dpP1)
                    LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    'If Inseam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(dpP0, Inseam)
                    Else
                        AddArcBP(dpP0, dpP1, Inseam)
                    End If
                Case Else
            End Select
        Else
            'If PantsFinLength is < KneeDepth - CrotchDepth then the waist is NOT shaped in to the hips
            Select Case giGarmentType
                Case 6
                    Select Case udtStyleText.LStyle
                        Case "No Sideseam", "No Ss Boyfriend" 'No sideseam pants
                            ' no sideseam, no knee, inseam goes from crotch ext to bottom of pant
                        Case "Wrap Pants"
                            'Usually do not add sideseam for wrap style but if do then also don't add the hip 1/2"
                            'so the fold over SS will have the same/correct length
                            AddLineBP(FSideHip, Ss)
                        Case Else
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select
                Case Else
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)
            End Select

            ' Short legs start the inseam arc at (FCrotchExt, FCrotchPt.Y), not at the lower curve
            ' end used by long legs. The arc bows through a point 0.25 above the hem end.
            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(dpP0, dpP1, Inseam)
            If udtStyle.PantGusset Then
                LocatePtArc(dpP0, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(FCrotchPt)
            End If
        End If

        'Draw Center of Godet and Godet marking
        If udtStyleText.PantsHemline = "Godets" Then
            ' Godet centre: a line from the hem midpoint to GodetHeight higher in Y, plus lines
            ' from SeamAll either side at the hem up to its top. GodetHeight 6 and SeamAll 0.5
            ' give a slot 1 wide at the hem, closing to a point 6 higher.
            LocateMid(Ss, Inseam, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)

            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            FilledCircleMarking(dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Draws the front hemline and hem allowance and records gdFHemline. It reads the module FGrain
    ''' and FHem, so SlackFrontPantLength must have run. It returns early for seated panel styles
    ''' and for Boyfriend with a seam allowance.
    ''' </summary>
    Friend Sub DrawPantsFrontHemline(ByVal Ss As Point2d, ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, ByVal Inseam As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d)
        Dim KneeLine As New Point2d
        Dim SeamAllowance As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' A Side Placket side seam carries the placket: two button widths plus 0.375 plus
                ' the seam allowance. ButtonWidth 0.75 and SeamAll 0.625 give 2.5. The back
                ' version uses one button width and twice SeamAll.
                SeamAllowance = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                SeamAllowance = udtSetting.SeamAll
        End Select
        ' Only PantsHemline 0 or lower gets the full HemWidth. Every styled hemline gets just a
        ' seam allowance. HemAllowance is module state, so each drawing Sub sets it before use.
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        KneeLine.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
        KneeLine.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        ' Both extensions are cleared on every front call. DrawPantsBackHemline treats a
        ' CbExtension of 0 as 1, so the front call must come before the back one.
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0
        Select Case udtStyleText.LStyle
            Case "Side Panel", "Panel"
                ' Seated Side Panel and Panel pieces (except garment type 5) end in an arc through
                ' a point 1 lower than the hem midpoint. They then return without setting
                ' gdFHemline.
                If udtMeas.SeatedFigure And giGarmentType <> 5 Then
                    udtSetting.CfExtension = 1
                    udtSetting.CbExtension = 1
                    LocateMid(Ss, Inseam, P0)
                    P0.Y = P0.Y - udtSetting.CfExtension
                    AddArcBP(Ss, P0, Inseam)
                    Exit Sub
                End If
        End Select
        ' Boyfriend with a seam allowance draws only the hem allowance outline and returns without
        ' setting gdFHemline. With no seam allowance it records gdFHemline and continues into the
        ' leg-style drawing below.
        If udtStyleText.LStyle = "Boyfriend" Then
            If udtSetting.SeamAll > 0 Then
                Select Case udtStyle.PantsHemline
                    ' Hemline codes 2, 3, 4 and 6 to 11 get a plain line and no hem allowance
                    ' outline. The same list appears in several Selects here and in the back Sub,
                    ' so they must stay in step.
                    Case 2, 3, 4, 6, 7, 8, 9, 10, 11
                        AddLineBP(Ss, Inseam)
                    Case Else
                        If udtStyleText.LStyle <> "Side Placket" Then
                            dpP0.X = Ss.X - SeamAllowance  'Side Seam
                            dpP0.Y = Ss.Y - HemAllowance
                            dpP1.X = Ss.X - SeamAllowance
                            dpP1.Y = Ss.Y
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance
                        dpP1.X = Inseam.X + udtSetting.SeamAll
                        dpP1.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = Ss.X - SeamAllowance
                        dpP0.Y = Ss.Y - HemAllowance
                        dpP1.X = Inseam.X + udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
                Exit Sub
            Else
                gdFHemline = LINELENGTH(Ss, Inseam)
            End If
        End If

        Select Case udtStyle.PantLegStyle
            Case 1, Pant_Tapered, 5
                ' For styles 1, tapered and 5, only a "None" hemline is drawn here. The other
                ' hemlines are drawn in the second Select below, but gdFHemline is recorded for
                ' all of them. DrawPantsBackHemline adds gdFHemline into gdRuffleLength.
                Select Case udtStyleText.PantsHemline
                    Case "None"
                        DrawHemline(Ss, Inseam)
                    Case Else
                        'Just need to add the length to be able to do scoop and up
                End Select
                gdFHemline = LINELENGTH(Ss, Inseam)
            ' The style 3 hem curves through a point 1 in from the inseam end and 0.25 lower. The
            ' back uses +1, so each piece curves toward its own inseam.
            Case 3
                dpP1.X = Inseam.X - 1
                dpP1.Y = Inseam.Y - 0.25
                AddArcBP(Ss, dpP1, Inseam)
            Case 4
                Select Case udtStyle.PantsHemline
                    ' Two cuff markings: a frame two PantCuffWidth deep from the hem, with a fold
                    ' line at one width. PantCuffWidth 1.5 puts the frame bottom 3 below the hem
                    ' and the fold at 1.5.
                    Case 14 'Two cuff markings
                        'Draw Markings
                        DrawMarkings(Ss, Inseam)
                        'Draw framing lines
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Inseam.X
                        dpP0.Y = Inseam.Y
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth * 2
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth
                        DrawHemlineSeam(dpP0, dpP1)
                    ' Uneven hemline: the side end moves FrontHemDepth along the side seam toward
                    ' the hip-shaping point. The hem then curves from there to the inseam end
                    ' through a point 0.25 in from it.
                    Case 13 'Uneven hemline
                        'Find SsAtKnee
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        Locate(Ss, dpP0, udtSetting.FrontHemDepth, P1) 'SsAtKnee
                        P2.X = Inseam.X - 0.25
                        P2.Y = Inseam.Y
                        AddArcBP(P1, P2, Inseam)
                    Case 2, 3, 4, 6, 7, 8, 9, 10, 11
                        AddLineBP(Ss, Inseam)
                    Case Else
                        DrawHemline(Ss, Inseam)
                        ' The hem allowance outline sits HemAllowance below the hem and SeamAll
                        ' outside both seams. It is drawn only when a seam allowance is in use.
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = Inseam.X + udtSetting.SeamAll
                            dpP0.Y = Inseam.Y - HemAllowance
                            dpP1.X = Ss.X - udtSetting.SeamAll
                            dpP1.Y = Inseam.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            If udtStyleText.LStyle <> "Side Placket" Then
                                dpP0.X = Ss.X - udtSetting.SeamAll
                                dpP0.Y = Ss.Y
                                dpP1.X = Ss.X - udtSetting.SeamAll
                                dpP1.Y = Ss.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If

                            dpP0.X = Inseam.X + udtSetting.SeamAll
                            dpP0.Y = Inseam.Y
                            dpP1.X = Inseam.X + udtSetting.SeamAll
                            dpP1.Y = Inseam.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
                gdFHemline = LINELENGTH(Ss, Inseam)
        End Select

        ' This second Select runs for every leg style after the leg-specific drawing. The stirrups
        ' and the plain-hem allowance for styles 1, tapered and 5 are drawn here.
        Select Case udtStyle.PantsHemline
            Case 13
                Select Case udtStyle.PantLegStyle
                    ' Style 1 measures FrontHemDepth toward the knee point. Other styles measure
                    ' toward the hip-shaping point.
                    Case 1
                        'Find SsAtKnee
                        Locate(Ss, KneeLine, udtSetting.FrontHemDepth, P1) 'SsAtKnee
                    Case Else
                        'Find SsAtKnee
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        Locate(Ss, dpP0, udtSetting.FrontHemDepth, P1) 'SsAtKnee
                End Select
                P2.X = Inseam.X - 0.25
                P2.Y = Inseam.Y
                AddArcBP(P1, P2, Inseam)
            Case 1
                'Find SsAtKnee (Start of Stirrups)
                dpP0.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FGrain + FHem / 2 - udtSetting.KneeCir
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                ' The knee points lie KneeCir in from each hem edge, toward the grain line. dpP1
                ' on the inseam side goes in as FKneeInseam and dpP0 as FKneeSs, so the argument
                ' order matters.
                StirrupsFront(Ss, Inseam, dpP1, dpP0)
            Case 2, 3, 4, 6, 7, 8, 9, 10, 11
                ' Just draw straight line from SS to Inseam
                AddLineBP(Ss, Inseam)
            Case Else
                Select Case udtStyle.PantLegStyle
                    Case 1, Pant_Tapered, 5
                        ' The allowance is drawn only for a plain hem, with a seam allowance, and
                        ' when giGarmentType is not 1.
                        If udtSetting.SeamAll > 0 And giGarmentType <> 1 Then
                            DrawPantFrontHemAllowance(Ss, Inseam, FSideHip)
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of SlackFrontPantLength. Its side seam is laid off with the gdPantSsLength
    ''' left by the front call, so both side seams sew to the same length. It also relies on the leg
    ''' style the front call may have rewritten.
    ''' </summary>
    Friend Sub SlackBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                    FMidHip, BMidHip, FSideHip, _
                                    BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, _
                                    BMidCrotch, FWaist, BWaist, FGrain, BGrain, _
                                    FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        Select Case udtStyle.PantLegStyle
            Case Pant_Tapered 'Tapered Pants
                dpP0.X = BSideHip.X
                dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1) + udtSetting.SsDrop
                ' Back X values fall toward the inseam. The side hem end is BSideHip.X - BGrain +
                ' BHem/2 and the inseam end is BSideHip.X - BGrain - BHem/2. With BSideHip.X =
                ' -30, BGrain = 7 and BHem = 9, these are -32.5 and -41.5.
                dpP1.X = BSideHip.X - BGrain + BHem / 2
                dpP1.Y = 0
                Locate(dpP0, dpP1, gdPantSsLength, Ss)
                P2.X = Ss.X + 20
                P2.Y = Ss.Y
                ' The back inseam runs from the back crotch extension, gdBodyWidth + BCrotchExt
                ' out on the negative side at BCrotchPt.Y, toward the inseam hem end.
                P0.X = -(gdBodyWidth + BCrotchExt)
                P0.Y = BCrotchPt.Y
                P1.X = BSideHip.X - BGrain - BHem / 2
                P1.Y = 0
                FindInt(Ss, P2, P0, P1, Inseam)
                Inseam.X = BSideHip.X - BGrain - BHem / 2
                Ss.X = BSideHip.X - BGrain + BHem / 2
                ' For wrap pants, the back side hip moves toward zero by half the back hip: -30
                ' with BHip = 10 becomes -25. This is the opposite direction from the front, and
                ' it rewrites the module BSideHip and BSideWaist fields.
                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    BSideHip.X = -(Math.Abs(BSideHip.X) - BHip / 2)
                    BSideWaist.X = BSideHip.X
                    Ss.X = BSideHip.X
                End If
            Case 1, 3, 5
                dpP0.X = BSideHip.X - BGrain + BHem / 2 - udtSetting.KneeCir
                dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = BSideHip.X - BGrain + BHem / 2
                dpP1.Y = 0
                Locate(dpP0, dpP1, gdPantSsLength, Ss)
                P0.X = -(gdBodyWidth + BCrotchExt)
                P0.Y = BCrotchPt.Y
                P1.X = BSideHip.X - BGrain - BHem / 2
                P1.Y = 0
                P2.X = Ss.X + 20
                P2.Y = Ss.Y
                FindInt(Ss, P2, P0, P1, Inseam)
                Inseam.X = BSideHip.X - BGrain - BHem / 2
                Ss.X = BSideHip.X - BGrain + BHem / 2
            Case 4
                dpP0.X = BSideHip.X
                ' The style 4 back starts HipDepth + 1 below FSideWaist.Y with no SsDrop, the same
                ' start height as the style 4 front measure.
                dpP0.Y = FSideWaist.Y - (udtSetting.HipDepth + 1)
                dpP1.X = BSideHip.X
                dpP1.Y = 0
                Locate(dpP0, dpP1, gdPantSsLength, Ss)
                P2.X = Ss.X + 20
                P2.Y = Ss.Y
                ' The style 4 back inseam is the vertical at X = -(gdBodyWidth + BCrotchExt - 1),
                ' one unit in from the back crotch extension. DrawPantsBackSSInseam draws the
                ' style 4 back inseam on this same vertical.
                P0.X = -(gdBodyWidth + BCrotchExt - 1)
                P0.Y = FCrotchPt.Y
                P1.X = -(gdBodyWidth + BCrotchExt - 1)
                P1.Y = 0
                FindInt(Ss, P2, P0, P1, Inseam)
                Inseam.X = -(gdBodyWidth + BCrotchExt - 1)
                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    BSideHip.X = -(Math.Abs(BSideHip.X) - BHip / 2)
                    BSideWaist.X = BSideHip.X
                    Ss.X = BSideHip.X
                End If
            Case Else
        End Select

        With udtStyle
            Select Case .PantLegStyle
                Case 1, Pant_Tapered
                    Ss.X = Ss.X + udtSetting.PantHemMove
                    Inseam.X = Inseam.X + udtSetting.PantHemMove
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Back counterpart of DrawPantsFrontSSInseam. The back tapered inseam is one straight line to
    ''' BCrotchPt. Other styles curve into BCrotchPt from the knee.
    ''' </summary>
    Friend Sub DrawPantsBackSSInseam(ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d, _
                                     ByVal BCrotchExt As Double, ByVal BCrotchPt As Point2d, ByVal BGrain As Double, ByVal BHem As Double, _
                                     ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal dKneeLine As Double)
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Select Case udtStyle.PantLegStyle
                Case Pant_Tapered ' Tapered pants
                    Select Case giGarmentType
                        Case 6
                            Select Case udtStyleText.LStyle
                                Case "Wrap Pants"
                                    AddLineBP(BSideHip, Ss)
                                Case "No Sideseam", "No Ss Boyfriend" 'No sideseam tapered pants
                                    ' no sideseam, no knee, inseam goes from crotch ext to bottom of pant
                                Case Else
                                    dpP0.X = BSideHip.X
                                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                    AddLineBP(dpP0, Ss)
                            End Select
                        Case Else
                            dpP0.X = BSideHip.X
                            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select

                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    'Gets rid of seam that shows inseam/hem
                    AddLineBP(Inseam, BCrotchPt)
                    If udtStyle.PantGusset Then
                        Locate(BCrotchPt, Inseam, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, BCrotchPt, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                    ' For Overalls (garment type 5) with a seam allowance, a line is drawn SeamAll
                    ' off the side seam. Each end moves SeamAll along the seam and is then turned
                    ' a right angle by SeamAll. The opposite signs at the two ends put both
                    ' offsets on the same side.
                    If giGarmentType = 5 Then
                        If udtStyleText.UStyle = "Overalls" Then
                            If udtSetting.SeamAll > 0 Then
                                dpP0.X = BSideHip.X
                                dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                Locate(dpP0, Ss, udtSetting.SeamAll, P0)
                                Locate(Ss, dpP0, udtSetting.SeamAll, P1)
                                LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                                LinePt(Ss, P1, udtSetting.SeamAll, -gdRAngle, P1)
                                AddLineBP(P0, P1)
                            End If
                        End If
                    End If
                Case 1
                    ' This mirrors the front: the grain moves with the hem by PantHemMove, locally
                    ' only.
                    BGrain = BGrain - udtSetting.PantHemMove
                    If udtStyleText.LStyle <> "Gathered" Then
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                        dpP1.Y = dKneeLine
                        AddLineBP(dpP0, dpP1)
                    End If

                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    AddLineBP(dpP0, Ss)

                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                    If udtStyleText.LStyle <> "Gathered" Then
                        dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                        dpP0.Y = dKneeLine
                        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                        dpP1.Y = dKneeLine + 0.25
                        AddArcBP(dpP0, dpP1, BCrotchPt)
                    End If
                    If udtStyle.PantGusset Then
                        ' The gusset distance is measured from BCrotchPt, so the arc points are
                        ' passed in the reverse of their drawing order.
                        LocatePtArc(BCrotchPt, dpP1, dpP0, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If

                    'Gets rid of seam that shows inseam/hem
                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    AddLineBP(Inseam, dpP1)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP1, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 3
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    AddLineBP(dpP0, dpP1)

                    'Calculate knee line based on Leg length
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    ' The back flare swaps argument order and angle sign relative to the front.
                    ' Change both together.
                    dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Ss)
                    LinePt(dpP0, Ss, LegLength, dAngle, Ss)
                    AddLineBP(dpP0, Ss)

                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = dKneeLine + 0.25
                    dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP2.Y = dKneeLine
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If

                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Inseam)
                    LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
                    AddLineBP(dpP0, Inseam)
                Case 4
                    Select Case giGarmentType
                        Case 6
                            Select Case udtStyleText.LStyle
                                Case "Wrap Pants"
                                    AddLineBP(BSideHip, Ss)
                                Case "No Sideseam", "No Ss Boyfriend" 'No sideseam pants
                                    ' no sideseam, no knee, inseam goes from crotch ext to bottom of pant
                                Case Else
                                    dpP0.X = BSideHip.X
                                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                    If udtStyleText.LStyle = "Side Placket" Then
                                        DrawMarkings(dpP0, Ss)
                                    Else
                                        AddLineBP(dpP0, Ss)
                                    End If
                            End Select
                        Case Else
                            dpP0.X = BSideHip.X
                            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            If udtStyleText.LStyle = "Side Placket" Then
                                DrawMarkings(dpP0, Ss)
                            Else
                                AddLineBP(dpP0, Ss)
                            End If
                    End Select

                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    'Gets rid of seam that shows inseam/hem
                    dpP1.X = -(gdBodyWidth + BCrotchExt - 1)
                    dpP1.Y = dKneeLine + 0.25
                    dpP2.X = -(gdBodyWidth + BCrotchExt - 1)
                    dpP2.Y = dKneeLine
                    ' The style 4 back crotch arc ends at the knee line on the same vertical
                    ' SlackBackPantLength used to place Inseam. A straight line continues from
                    ' there to the hem.
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If
                    AddLineBP(Inseam, dpP2)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP2, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 5
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    AddLineBP(dpP0, dpP1)

                    'Calculate knee line based on Leg length
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Ss)
                    LinePt(dpP0, Ss, LegLength, dAngle, Ss)
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    'If Side Seam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(dpP0, Ss)
                    Else
                        AddArcBP(dpP0, dpP1, Ss)
                    End If

                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = dKneeLine + 0.25
                    dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP2.Y = dKneeLine
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If

                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Inseam)
                    LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    'If Inseam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(dpP0, Inseam)
                    Else
                        AddArcBP(dpP0, dpP1, Inseam)
                    End If
                Case Else
            End Select
        Else
            Select Case giGarmentType
                Case 6
                    Select Case udtStyleText.LStyle
                        Case "Wrap Pants"
                            AddLineBP(BSideHip, Ss)
                        Case "No Sideseam", "No Ss Boyfriend" 'No sideseam pants
                            ' no sideseam, no knee, inseam goes from crotch ext to bottom of pant
                        Case Else
                            dpP0.X = BSideHip.X
                            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select
                Case Else
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)
            End Select
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(Inseam, dpP1, BCrotchPt)
            If udtStyle.PantGusset Then
                LocatePtArc(BCrotchPt, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(BCrotchPt)
            End If
        End If

        'Draw Center of Godet and Godet marking
        If udtStyleText.PantsHemline = "Godets" Then
            LocateMid(Ss, Inseam, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)

            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            FilledCircleMarking(dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart of DrawPantsFrontHemline. It reads the module BGrain and BHem, and it adds
    ''' gdFHemline into gdRuffleLength, so the front call must run first.
    ''' </summary>
    Friend Sub DrawPantsBackHemline(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d)
        Dim KneeLine As New Point2d
        Dim SeamAllowance As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SeamAllowance = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll * 2   'For the extra facings
            Case Else
                SeamAllowance = udtSetting.SeamAll
        End Select
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        'Adds Arc to create ends of CF CB panels that may have extended hemlines
        Select Case udtStyleText.LStyle
            ' For seated Side Panel, Panel and Sailor pieces, the back arc bows the opposite way
            ' from the front one, by CbExtension.
            Case "Side Panel", "Panel", "Sailor"
                'If no extension use default of 1 since this is just used to create the seat shaping
                If udtMeas.SeatedFigure And giGarmentType <> 5 Then
                    If udtSetting.CbExtension = 0 Then udtSetting.CbExtension = 1 'Default 1
                    LocateMid(Ss, Inseam, P0)
                    P0.Y = P0.Y + udtSetting.CbExtension
                    AddArcBP(Ss, P0, Inseam)
                    Exit Sub
                End If
        End Select
        'Find Knee Line
        KneeLine.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
        KneeLine.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        If udtStyleText.LStyle = "Boyfriend" Then
            If udtSetting.SeamAll > 0 Then
                Select Case udtStyle.PantsHemline
                    Case 2, 3, 4, 6, 7, 8, 9, 10, 11
                        AddLineBP(Ss, Inseam)
                    Case Else
                        If udtStyleText.LStyle <> "Side Placket" Then
                            'Do side seam
                            dpP0.X = Ss.X + SeamAllowance
                            dpP0.Y = Ss.Y - HemAllowance
                            dpP1.X = Ss.X + SeamAllowance
                            dpP1.Y = Ss.Y
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        dpP0.X = Inseam.X - udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance
                        dpP1.X = Inseam.X - udtSetting.SeamAll
                        dpP1.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = Ss.X + SeamAllowance
                        dpP0.Y = Ss.Y - HemAllowance
                        dpP1.X = Inseam.X - udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
                ' gdRuffleLength just below adds this to gdFHemline, using whatever the front call
                ' left in it.
                gdBHemline = LINELENGTH(Ss, Inseam)
                'add ruffle length to ensure proper ruffle hemline with uneven hemline
                gdRuffleLength = gdFHemline + gdBHemline
                Exit Sub
            End If
        End If
        'Adjust hemline based on Pant Leg Style
        Select Case udtStyle.PantLegStyle
            Case 1, Pant_Tapered, 5
                ' The back tests the code 0 where the front tests the text "None". The two must
                ' keep meaning the same hemline.
                Select Case udtStyle.PantsHemline
                    Case 0
                        DrawHemline(Ss, Inseam)
                End Select
                gdBHemline = LINELENGTH(Ss, Inseam)
            Case 3
                dpP1.X = Inseam.X + 1
                dpP1.Y = Inseam.Y - 0.25
                AddArcBP(Ss, dpP1, Inseam)
            Case 4
                Select Case udtStyle.PantsHemline
                    Case 14 'Two cuff widths
                        'Draw Markings
                        DrawMarkings(Ss, Inseam)
                        'Draw framing lines
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Inseam.X
                        dpP0.Y = Inseam.Y
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth * 2
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth
                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth
                        DrawHemlineSeam(dpP0, dpP1)
                    Case 13 'Uneven hemline
                        'Find SsAtKnee
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        ' The back uneven hemline also uses FrontHemDepth, so both side ends move
                        ' by the same amount.
                        Locate(Ss, dpP0, udtSetting.FrontHemDepth, P1) 'SsAtKnee
                        P2.X = Inseam.X + 0.25
                        P2.Y = Inseam.Y
                        AddArcBP(P1, P2, Inseam)
                    Case Else
                        Select Case udtStyle.PantsHemline
                            Case 2, 3, 4, 6, 7, 8, 9, 10, 11
                                AddLineBP(Ss, Inseam)
                            Case Else
                                DrawHemline(Ss, Inseam)
                                If udtSetting.SeamAll > 0 Then
                                    dpP0.X = Inseam.X - udtSetting.SeamAll
                                    dpP0.Y = Inseam.Y - HemAllowance
                                    dpP1.X = Ss.X + SeamAllowance
                                    dpP1.Y = Inseam.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)

                                    If udtStyleText.LStyle <> "Side Placket" Then
                                        dpP0.X = Ss.X + udtSetting.SeamAll
                                        dpP0.Y = Ss.Y
                                        dpP1.X = Ss.X + udtSetting.SeamAll
                                        dpP1.Y = Ss.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If

                                    dpP0.X = Inseam.X - udtSetting.SeamAll
                                    dpP0.Y = Inseam.Y
                                    dpP1.X = Inseam.X - udtSetting.SeamAll
                                    dpP1.Y = Inseam.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                        End Select
                End Select
                ' gdBHemline is summed with gdFHemline into gdRuffleLength right after this
                ' Select. Leg style 3 does not update it here.
                gdBHemline = LINELENGTH(Ss, Inseam)
        End Select
        'add ruffle length to ensure proper ruffle hemline with uneven hemline
        gdRuffleLength = gdFHemline + gdBHemline

        Select Case udtStyle.PantsHemline
            Case 13
                Select Case udtStyle.PantLegStyle
                    Case 1
                        Locate(Ss, KneeLine, udtSetting.FrontHemDepth, P1) 'SsAtKnee
                    Case Else
                        'Find SsAtKnee
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        Locate(Ss, dpP0, udtSetting.FrontHemDepth, P1) 'SsAtKnee
                End Select

                'Find Inseam at uneven hemline
                P2.X = Inseam.X + 0.25
                P2.Y = Inseam.Y
                AddArcBP(P1, P2, Inseam)
            Case 1
                'Add lines for stirrups
                dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                ' The back knee points lie KneeCir beyond their hem edges, away from the grain
                ' line. dpP0 is on the inseam side and dpP1 on the side seam side, matching the
                ' StirrupsBack parameter order.
                StirrupsBack(Ss, Inseam, dpP0, dpP1)
            Case 2, 3, 4, 6, 7, 8, 9, 10, 11
                ' Just draw straight line from SS to Inseam
                AddLineBP(Ss, Inseam)
            Case Else
                Select Case udtStyle.PantLegStyle
                    Case 1, Pant_Tapered, 5
                        If udtSetting.SeamAll > 0 And giGarmentType <> 1 Then
                            DrawPantBackHemAllowance(Ss, Inseam, BSideHip)
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' High waist with a fixed 2.5 band. Each edge point is found 2.5 down the seam and mirrored
    ''' about the waist level by the doubled angle. DartPt1, a module field, is set where the dart
    ''' centre vertical meets the band bottom P1-P2. No Ss Boyfriend omits the side edge.
    ''' </summary>
    Friend Sub DrawPantsFrontHighWaist(ByVal RDart1 As Point2d, ByVal LDart1 As Point2d, ByVal CfWaistPt As Point2d, _
                                       ByVal RightBot As Point2d, ByVal FSideWaist As Point2d, ByVal LeftBot As Point2d)
        Dim TopWaist As Double = 2.5
        Locate(FSideWaist, LeftBot, TopWaist, P0)
        dpP1.X = dpP0.X - TopWaist
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, TopWaist, dAngle * 2, P1)
        If udtStyleText.LStyle <> "No Ss Boyfriend" Then
            AddLineBP(FSideWaist, P1)
        End If

        Locate(CfWaistPt, RightBot, TopWaist, P0)
        dpP1.X = dpP0.X - TopWaist
        dpP1.Y = CfWaistPt.Y
        dAngle = CalcAngle(CfWaistPt, P0, dpP1)
        LinePt(CfWaistPt, P0, TopWaist, dAngle * 2, P2)
        AddLineBP(CfWaistPt, P2)
        AddLineBP(P1, P2)

        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
        dpP1.X = P0.X
        dpP1.Y = CfWaistPt.Y + udtSetting.LFDartLength
        ' P0 and dpP0 share X = P0.X, so FindInt intersects the vertical through the dart middle
        ' with the band bottom.
        FindInt(P1, P2, P0, dpP0, DartPt1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(LDart1, DartPt1)
        dpP0.X = DartPt1.X
        dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
        ' The centre dart line runs from LFDartLength below CfWaistPt.Y to DartPt1.
        DrawDartLeg(dpP0, DartPt1)
    End Sub

    ''' <summary>
    ''' Faced waist with a facing depth of WaistbandWidth. Dart 1 ends where its centre meets the
    ''' facing line P1-P2. Darts 2 and 3 end at CfWaistPt.Y + FWaistBand. Front dart 1 is drawn only
    ''' when NumFWaistDarts &gt; 0, while the back always draws dart 1.
    ''' </summary>
    Friend Sub DrawPantsFrontFacedWaist(ByVal RDart1 As Point2d, ByVal LDart1 As Point2d, ByVal RDart2 As Point2d, ByVal LDart2 As Point2d, _
                                        ByVal RDart3 As Point2d, ByVal LDart3 As Point2d, _
                                        ByVal CfWaistPt As Point2d, ByVal RightBot As Point2d, ByVal FSideWaist As Point2d, ByVal LeftBot As Point2d)
        Dim FWaistBand As Double = udtSetting.WaistbandWidth
        Locate(FSideWaist, LeftBot, FWaistBand, P0)
        dpP1.X = dpP0.X - FWaistBand
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, FWaistBand, dAngle * 2, P1)
        If udtStyleText.LStyle <> "No Ss Boyfriend" Then
            AddLineBP(FSideWaist, P1)
        End If

        Locate(CfWaistPt, RightBot, FWaistBand, P0)
        dpP1.X = dpP0.X - FWaistBand
        dpP1.Y = CfWaistPt.Y
        dAngle = CalcAngle(CfWaistPt, P0, dpP1)
        LinePt(CfWaistPt, P0, FWaistBand, dAngle * 2, P2)
        AddLineBP(CfWaistPt, P2)
        AddLineBP(P1, P2)

        If udtStyle.NumFWaistDarts > 0 Then
            P0 = LocateMid1(RDart1, LDart1)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + udtSetting.LFDartLength
            FindInt(P1, P2, P0, dpP0, DartPt1)

            DrawDartLeg(RDart1, DartPt1)
            DrawDartLeg(LDart1, DartPt1)
            dpP0.X = DartPt1.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            DrawDartLeg(dpP0, DartPt1)
        End If

        If udtStyle.NumFWaistDarts = 2 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(RDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(LDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(dpP0, dpP1)
        End If

        If udtStyle.NumFWaistDarts = 3 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(RDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(LDart2, dpP0)

            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(RDart3, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(LDart3, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + FWaistBand
            DrawDartLeg(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Shared with sleeves: it uses PantCuffWidth for garment type 6 and SleeveCuffWidth otherwise.
    ''' The cuff is built below the hem LeftBot-RightBot in bands of CuffWidth.
    ''' </summary>
    Friend Sub RolledCuff(ByVal LeftTop As Point2d, ByVal LeftBot As Point2d, ByVal RightTop As Point2d, ByVal RightBot As Point2d)
        Dim CuffWidth As Double
        If giGarmentType = 6 Then
            CuffWidth = udtSetting.PantCuffWidth
        Else
            CuffWidth = udtSetting.SleeveCuffWidth
        End If
        'Left Side
        Locate(LeftBot, LeftTop, CuffWidth, P0)
        dpP1.X = dpP0.X - CuffWidth
        dpP1.Y = LeftBot.Y
        dAngle = CalcAngle(LeftBot, P0, dpP1)
        ' Doubling the angle between the leg line and the horizontal reflects the leg line about
        ' the hem level, so the turned cuff edge mirrors the leg slope.
        LinePt(LeftBot, P0, CuffWidth, dAngle * 2, P1)
        AddLineBP(LeftBot, P1)

        dpP0.X = LeftBot.X
        dpP0.Y = P1.Y - CuffWidth
        AddLineBP(dpP0, P1)

        If udtStyleText.LStyle <> "Convertible" Then
            dpP0.X = LeftBot.X
            dpP0.Y = P1.Y - CuffWidth
            dpP1.X = P1.X
            dpP1.Y = P1.Y - CuffWidth * 2
            AddLineBP(dpP0, dpP1)
        End If

        'Right Side
        Locate(RightBot, RightTop, CuffWidth, P0)
        dpP1.X = dpP0.X - CuffWidth
        dpP1.Y = RightBot.Y
        dAngle = CalcAngle(RightBot, P0, dpP1)
        LinePt(RightBot, P0, CuffWidth, dAngle * 2, P2) 'Adds slight curve to right because of angle of inner thigh in block
        ' The right fold point is levelled with the left one, so the fold line P1-P2 is
        ' horizontal.
        P2.Y = P1.Y
        AddLineBP(RightBot, P2)

        dpP0.X = RightBot.X
        dpP0.Y = P2.Y - CuffWidth
        AddLineBP(dpP0, P2)

        DrawHemline(P1, P2)

        'Convertible Fold - Add Bottom Seam Line
        dpP0.X = LeftBot.X
        dpP0.Y = P1.Y - CuffWidth
        dpP1.X = RightBot.X
        dpP1.Y = P2.Y - CuffWidth
        ' Convertible cuffs get a plain line for the bottom seam and skip the extra band lines.
        ' Other styles draw it as a hemline.
        If udtStyleText.LStyle = "Convertible" Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawHemline(dpP0, dpP1)
        End If

        'Gets rid of bottom line for transfered buttons above to be visible
        If udtStyleText.LStyle <> "Convertible" Then
            dpP0.X = RightBot.X
            dpP0.Y = P2.Y - CuffWidth
            dpP1.X = P2.X
            dpP1.Y = P2.Y - CuffWidth * 2
            AddLineBP(dpP0, dpP1)

            'Gets rid of seam that shows inseam/hem
            dpP0.X = P1.X
            dpP0.Y = P1.Y - CuffWidth * 2
            dpP1.X = P2.X
            dpP1.Y = P2.Y - CuffWidth * 2
            AddLineBP(dpP0, dpP1)
        End If

        DrawHemline(LeftBot, RightBot)
    End Sub

    ''' <summary>
    ''' Straight-leg cuff: the fold points sit 0.125 outward on each side, one CuffWidth below the
    ''' hem, with three bands. CuffWidth 2 puts the fold 2 below the hem, the next band at 4 and the
    ''' bottom at 6.
    ''' </summary>
    Friend Sub StraightLegRolledCuff(ByVal LeftTop As Point2d, ByVal LeftBot As Point2d, ByVal RightTop As Point2d, ByVal RightBot As Point2d)
        Dim CuffWidth As Double
        If giGarmentType = 6 Then
            CuffWidth = udtSetting.PantCuffWidth
        Else
            CuffWidth = udtSetting.SleeveCuffWidth
        End If
        'Left Side
        Locate(LeftBot, LeftTop, CuffWidth, P0)
        P1.X = LeftBot.X - 0.125
        P1.Y = LeftBot.Y - CuffWidth
        AddLineBP(LeftBot, P1)

        dpP0.X = LeftBot.X
        dpP0.Y = P1.Y - CuffWidth
        AddLineBP(dpP0, P1)

        dpP0.X = LeftBot.X
        dpP0.Y = P1.Y - CuffWidth
        dpP1.X = P1.X
        dpP1.Y = P1.Y - CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        'Right Side
        P2.X = RightBot.X + 0.125
        P2.Y = RightBot.Y - CuffWidth
        AddLineBP(RightBot, P2)

        dpP0.X = RightBot.X
        dpP0.Y = P2.Y - CuffWidth
        AddLineBP(dpP0, P2)

        dpP0.X = RightBot.X
        dpP0.Y = P2.Y - CuffWidth
        dpP1.X = P2.X
        dpP1.Y = P2.Y - CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        DrawHemline(P1, P2)

        dpP0.X = LeftBot.X
        dpP0.Y = P1.Y - CuffWidth
        dpP1.X = RightBot.X
        dpP1.Y = P2.Y - CuffWidth
        DrawHemline(dpP0, dpP1)

        dpP0.X = P1.X
        dpP0.Y = P1.Y - CuffWidth * 2
        dpP1.X = P2.X
        dpP1.Y = P2.Y - CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        DrawHemline(LeftBot, RightBot)
    End Sub

    ''' <summary>
    ''' Princess front: the leg is split at DartPt1.X between the side front (layer 109) and the
    ''' front (layer 108). Each line is drawn after switching to the layer and colour of its piece,
    ''' so each SetLayer/SetColor pair must stay directly before the lines it governs.
    ''' </summary>
    Friend Sub DrawPrincessPantsFrontSSInseam(ByVal DartPt1 As Point2d, ByVal FSideHip As Point2d, _
                                              ByVal FSideWaist As Point2d, _
                                              ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, _
                                              ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal dKneeLine As Double)
        Dim SeamAllowance As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SeamAllowance = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll 'For the extra facings
            Case Else
                SeamAllowance = udtSetting.SeamAll
        End Select
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        'Sets CF extension so side seam will flow straight without adding an angle for CF extension
        MidFlarePt.X = Ss.X
        MidFlarePt.Y = Ss.Y

        ' MidFlarePt, set just above, keeps the hem level from before the flare styles move Ss.
        ' The style 3 hem arcs at the end use its Y.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Select Case udtStyle.PantLegStyle
                Case Pant_Tapered ' Tapered pants
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)

                    'No knee, inseam goes from crotch ext to bottom of pant
                    'Add the bottom pant leg
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)

                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)

                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                Case 1
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)

                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    ' Knee Y is recomputed from FSideWaist here. Style 5 below uses dKneeLine as
                    ' its flare pivot instead.
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, Ss)

                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, Inseam)
                Case 3
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)

                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, dpP0)
                    LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
                    AddLineBP(dpP0, Ss)

                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, dpP1)
                    LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
                    AddLineBP(Inseam, dpP1)
                Case 4
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)

                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(dpP0, Ss)
                    Else
                        AddLineBP(dpP0, Ss)
                    End If

                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)

                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                Case 5
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)

                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    'Calculate knee line based on leg length
                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, dpP0)
                    LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    'If Side Seam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(dpP0, Ss)
                    Else
                        AddArcBP(dpP0, dpP1, Ss)
                    End If

                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = dKneeLine
                    dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, dpP1)
                    LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    'If Inseam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(dpP0, Inseam)
                    Else
                        AddArcBP(dpP0, dpP1, Inseam)
                    End If
                Case Else
            End Select
        Else
            'If PantsFinLength is < KneeDepth - CrotchDepth then the waist is NOT shaped in to the hips
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            'No knee, inseam goes from crotch ext to bottom of pant
            'Add the crotch depth of Sideseam for length of symmetrical sideseam drawing
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(dpP0, Ss)

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y
            AddLineBP(dpP0, Inseam)
            If udtStyle.PantGusset Then
                Locate(dpP0, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(FCrotchPt)
            End If
        End If

        ' The hemline is split at DartPt1.X. The side front part runs from Ss to the dart line on
        ' layer 109, and the front part from the dart line to Inseam on layer 108.
        Select Case udtStyle.PantLegStyle
            Case 1, Pant_Tapered, 5
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)

                dpP0.X = DartPt1.X
                dpP0.Y = Ss.Y
                DrawHemline(Ss, dpP0)

                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)

                dpP0.X = DartPt1.X
                dpP0.Y = Inseam.Y
                DrawHemline(Inseam, dpP0)
            Case 4
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)

                dpP0.X = DartPt1.X
                dpP0.Y = Ss.Y
                ' PantsHemline 2 gets a plain line. Any other code gets a hemline, plus an
                ' allowance outline when SeamAll > 0.
                If udtStyle.PantsHemline = 2 Then
                    AddLineBP(Ss, dpP0)
                Else
                    DrawHemline(Ss, dpP0)
                    If udtSetting.SeamAll > 0 Then
                        'Extra hemline for seam and hem
                        dpP0.X = DartPt1.X + udtSetting.SeamAll
                        dpP0.Y = Ss.Y
                        dpP1.X = DartPt1.X + udtSetting.SeamAll
                        dpP1.Y = Ss.Y - HemAllowance
                        DrawHemline(dpP0, dpP1)

                        If udtStyleText.LStyle <> "Side Placket" Then
                            'Extra hemline for seam and hem
                            dpP0.X = Ss.X - SeamAllowance
                            dpP0.Y = Ss.Y
                            dpP1.X = Ss.X - SeamAllowance
                            dpP1.Y = Ss.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        'Extra hemline for seam and hem
                        dpP0.X = DartPt1.X + udtSetting.SeamAll
                        dpP0.Y = Ss.Y - HemAllowance
                        dpP1.X = Ss.X - SeamAllowance
                        dpP1.Y = Ss.Y - HemAllowance
                        DrawHemline(dpP0, dpP1)
                    End If
                End If

                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)

                dpP0.X = DartPt1.X
                dpP0.Y = Inseam.Y
                If udtStyle.PantsHemline = 2 Then
                    AddLineBP(dpP0, Inseam)
                Else
                    DrawHemline(dpP0, Inseam)
                    If udtSetting.SeamAll > 0 Then
                        'Extra hemline for seam and hem
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        dpP1.X = Inseam.X + udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        'Extra hemline for seam and hem
                        dpP0.X = DartPt1.X - udtSetting.SeamAll
                        dpP0.Y = Ss.Y
                        dpP1.X = DartPt1.X - udtSetting.SeamAll
                        dpP1.Y = Ss.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        'Extra hemline for seam and hem
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance
                        dpP1.X = DartPt1.X - udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
                ' gdFHemline spans the whole leg from Ss to Inseam, not either single piece.
                gdFHemline = LINELENGTH(Ss, Inseam)
            Case 3
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)

                ' For style 3, each piece's hem curves through a point 1 from the dart line, into
                ' that piece, at the MidFlarePt level.
                dpP0.X = DartPt1.X
                dpP0.Y = MidFlarePt.Y
                dpP1.X = DartPt1.X - 1
                dpP1.Y = MidFlarePt.Y
                AddArcBP(Ss, dpP1, dpP0)

                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)

                dpP0.X = DartPt1.X
                dpP0.Y = MidFlarePt.Y
                dpP1.X = DartPt1.X + 1
                dpP1.Y = MidFlarePt.Y
                AddArcBP(dpP0, dpP1, Inseam)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Princess front hem allowance: one outline per piece, SeamAll outside the dart line and outer
    ''' seam and HemAllowance below the hem. The inner corner reaches 1 past the inseam or side hem
    ''' end. Layer 108 is drawn first, then 109.
    ''' </summary>
    Friend Sub DrawPrincessPantsFrontHemline(ByVal DartPt1 As Point2d, ByVal Ss As Point2d, ByVal FSideHip As Point2d, _
                                            ByVal Inseam As Point2d, ByVal FCrotchExt As Double, ByVal CfWaistPt As Point2d, ByVal FCrotchPt As Point2d)
        Dim InsHemPoint, SsHemPoint As New Point2d
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        If udtSetting.SeamAll > 0 Then
            InsHemPoint.X = DartPt1.X - udtSetting.SeamAll
            InsHemPoint.Y = Ss.Y - HemAllowance

            dpP0.X = DartPt1.X - udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, InsHemPoint)

            SsHemPoint.X = Inseam.X + 1
            SsHemPoint.Y = InsHemPoint.Y

            dpP0.X = Inseam.X + udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            DrawHemlineSeam(dpP0, SsHemPoint)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(InsHemPoint, SsHemPoint)
        End If

        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)
        If udtSetting.SeamAll > 0 Then
            SsHemPoint.X = DartPt1.X + udtSetting.SeamAll
            SsHemPoint.Y = Ss.Y - HemAllowance

            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, SsHemPoint)

            InsHemPoint.X = Ss.X - 1
            ' InsHemPoint.Y keeps the level set in the first block. Both blocks have the same
            ' SeamAll > 0 condition.
            InsHemPoint.Y = InsHemPoint.Y

            dpP0.X = Ss.X - udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, InsHemPoint)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(InsHemPoint, SsHemPoint)
        End If
    End Sub

    ''' <summary>
    ''' Back princess, on layers 113 (side back) and 112 (back). The parameters shadow the module
    ''' fields with the same names.
    ''' </summary>
    Friend Sub DrawPrincessPantsBackSSInseam(ByRef DartPt1 As Point2d, ByRef BSideHip As Point2d, _
                                             ByRef BSideWaist As Point2d, _
                                             ByRef BCrotchExt As Double, ByRef BCrotchPt As Point2d, ByRef BGrain As Double, ByRef BHem As Double, _
                                             ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal dKneeLine As Double)
        Dim SeamAllowance As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' The back placket uses one button width: 0.75 + 0.375 + 0.625 = 1.75 with the
                ' sample values.
                SeamAllowance = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll 'For the extra facings
            Case Else
                SeamAllowance = udtSetting.SeamAll
        End Select
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        'Sets CF extension so side seam will flow straight without adding an angle for CF extension
        MidFlarePt.X = Ss.X
        MidFlarePt.Y = Ss.Y

        ' MidFlarePt, set just above, keeps the hem level from before flare moves Ss.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Select Case udtStyle.PantLegStyle
                Case Pant_Tapered
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)

                    'Add the hip 1/2" for length of sideseam
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)

                    'Add the bottom pant leg, no knee
                    AddLineBP(Inseam, BCrotchPt)
                    If udtStyle.PantGusset Then
                        Locate(BCrotchPt, Inseam, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If
                Case 1
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)

                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, Ss)

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)

                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    AddArcBP(dpP0, dpP1, BCrotchPt)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP0, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If

                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(Inseam, dpP1)
                Case 3
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)

                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Ss)
                    LinePt(dpP0, Ss, LegLength, dAngle, Ss)
                    AddLineBP(dpP0, Ss)

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)

                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If

                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Inseam)
                    LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
                    AddLineBP(dpP0, Inseam)
                Case 4
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)

                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(dpP0, Ss)
                    Else
                        AddLineBP(dpP0, Ss)
                    End If

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)

                    dpP1.X = -(gdBodyWidth + BCrotchExt - 1)
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = -(gdBodyWidth + BCrotchExt - 1)
                    dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If
                    AddLineBP(Inseam, dpP2)
                Case 5
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)

                    'Add the hip 1/2" for length of sideseam
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Ss)
                    LinePt(dpP0, Ss, LegLength, dAngle, Ss)
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    'If Side Seam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(dpP0, Ss)
                    Else
                        AddArcBP(dpP0, dpP1, Ss)
                    End If

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)

                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    AddArcBP(dpP0, dpP1, BCrotchPt)
                    If udtStyle.PantGusset Then
                        LocatePtArc(BCrotchPt, dpP1, dpP0, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(BCrotchPt)
                    End If

                    'Line from end of SsKnee To leg length line to main seam line
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Inseam)
                    LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = dKneeLine
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    'If Inseam is straight then draw a straight line otherwise draw an arc
                    If Math.Round(dpP0.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(dpP0, Inseam)
                    Else
                        AddArcBP(dpP0, dpP1, Inseam)
                    End If
                Case Else
            End Select
        Else
            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)

            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(dpP0, Ss)

            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            'Gets rid of seam that shows inseam/hem
            AddLineBP(Inseam, BCrotchPt)
        End If

        Select Case udtStyle.PantLegStyle
            Case 1, Pant_Tapered, 5
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)

                dpP0.X = DartPt1.X
                dpP0.Y = Ss.Y
                DrawHemline(Ss, dpP0)

                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)

                dpP0.X = DartPt1.X
                dpP0.Y = Inseam.Y
                DrawHemline(dpP0, Inseam)
            Case 4
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)

                dpP0.X = DartPt1.X
                dpP0.Y = Ss.Y
                If udtStyle.PantsHemline = 2 Then
                    AddLineBP(Ss, dpP0)
                Else
                    DrawHemline(Ss, dpP0)
                    If udtSetting.SeamAll > 0 Then
                        'Extra hemline for seam and hem
                        dpP0.X = DartPt1.X - udtSetting.SeamAll
                        dpP0.Y = Ss.Y
                        dpP1.X = DartPt1.X - udtSetting.SeamAll
                        dpP1.Y = Ss.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        If udtStyleText.LStyle <> "Side Placket" Then
                            'Extra hemline for seam and hem
                            dpP0.X = Ss.X + SeamAllowance
                            dpP0.Y = Ss.Y
                            dpP1.X = Ss.X + SeamAllowance
                            dpP1.Y = Ss.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        'Extra hemline for seam and hem
                        dpP0.X = DartPt1.X - udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance
                        dpP1.X = Ss.X + SeamAllowance
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)

                dpP0.X = DartPt1.X
                dpP0.Y = Inseam.Y
                If udtStyle.PantsHemline = 2 Then
                    AddLineBP(dpP0, Inseam)
                Else
                    DrawHemline(dpP0, Inseam)
                    If udtSetting.SeamAll > 0 Then
                        'Extra hemline for seam and hem
                        dpP0.X = Inseam.X - udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        dpP1.X = Inseam.X - udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        'Extra hemline for seam and hem
                        dpP0.X = DartPt1.X + udtSetting.SeamAll
                        dpP0.Y = Ss.Y
                        dpP1.X = DartPt1.X + udtSetting.SeamAll
                        dpP1.Y = Ss.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        'Extra hemline for seam and hem
                        dpP0.X = Inseam.X - udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance
                        dpP1.X = DartPt1.X + udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
                gdBHemline = LINELENGTH(Ss, Inseam)
            Case 3
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)

                dpP0.X = DartPt1.X
                dpP0.Y = MidFlarePt.Y
                dpP1.X = DartPt1.X + 1
                dpP1.Y = MidFlarePt.Y
                AddArcBP(Ss, dpP1, dpP0)

                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)

                dpP0.X = DartPt1.X
                dpP0.Y = MidFlarePt.Y
                dpP1.X = DartPt1.X - 1
                dpP1.Y = MidFlarePt.Y
                AddArcBP(dpP0, dpP1, Inseam)
            Case Else
        End Select
    End Sub

    Friend Sub DrawPrincessPantsBackHemline(ByVal DartPt1 As Point2d, ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BSideHip As Point2d)
        Dim InsHemPoint, SsHemPoint As New Point2d
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        If udtSetting.SeamAll > 0 Then
            InsHemPoint.X = DartPt1.X + udtSetting.SeamAll
            InsHemPoint.Y = Ss.Y - HemAllowance

            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, InsHemPoint)

            SsHemPoint.X = Inseam.X - 1
            SsHemPoint.Y = InsHemPoint.Y

            dpP0.X = Inseam.X - udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            DrawHemlineSeam(dpP0, SsHemPoint)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(InsHemPoint, SsHemPoint)
        End If

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        If udtSetting.SeamAll > 0 Then
            SsHemPoint.X = DartPt1.X - udtSetting.SeamAll
            SsHemPoint.Y = Ss.Y - HemAllowance

            dpP0.X = DartPt1.X - udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, SsHemPoint)

            InsHemPoint.X = Ss.X + 1
            InsHemPoint.Y = InsHemPoint.Y

            dpP0.X = Ss.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, InsHemPoint)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(InsHemPoint, SsHemPoint)
        End If
    End Sub

    ''' <summary>
    ''' Back hem allowance: side offsets are +SeamAll and inseam offsets are -SeamAll, the reverse
    ''' of the front.
    ''' </summary>
    Friend Sub DrawPantBackHemAllowance(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BSideHip As Point2d)
        Dim KneeInsHem, KneeSsHem As New Point2d

        Dim SeamAllowance As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SeamAllowance = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll * 2  'For the extra facings
            Case Else
                SeamAllowance = udtSetting.SeamAll
        End Select
        If udtMeas.SeatedFigure = True And udtStyleText.LStyle = "Side Placket" Then
            'Side hemline
            KneeInsHem.X = Ss.X + SeamAllowance
            KneeInsHem.Y = Ss.Y - udtSetting.HemWidth

            'Inseam hemline
            KneeSsHem.X = Inseam.X - udtSetting.SeamAll
            KneeSsHem.Y = KneeInsHem.Y

            'Draw hemline for Side seam with placket
            dpP0.X = KneeInsHem.X
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, KneeInsHem)
            ' The placket hem line starts SeamAllowance - SeamAll out from Ss: 2.375 - 0.625 =
            ' 1.75 with the sample values.
            dpP0.X = Ss.X + (SeamAllowance - udtSetting.SeamAll)
            dpP0.Y = Ss.Y
            DrawHemline(dpP0, Ss)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(KneeInsHem, KneeSsHem)

            'Draw Inseam Hemline
            dpP0.X = Inseam.X - udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            DrawHemlineSeam(dpP0, KneeSsHem)
        Else
            dpP0.X = Ss.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            dpP1.X = BSideHip.X + udtSetting.SeamAll
            dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            Locate(dpP0, dpP1, udtSetting.HemWidth, P0)
            dpP1.X = dpP0.X - udtSetting.HemWidth
            dpP1.Y = Ss.Y
            If P0.X - dpP0.X <> 0 Then
                dAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, udtSetting.HemWidth, dAngle * 2, KneeInsHem)

                'This is just to take the slight angle out so it's very close to zero on the line but not exact
                KneeInsHem.Y = Ss.Y - udtSetting.HemWidth
            Else
                KneeInsHem.X = dpP0.X
                KneeInsHem.Y = dpP0.Y - udtSetting.HemWidth
            End If
            If udtStyleText.LStyle <> "No Sideseam" And udtStyleText.LStyle <> "No Ss Boyfriend" Then
                dpP0.X = Ss.X + udtSetting.SeamAll
                dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, KneeInsHem)
            End If

            KneeSsHem.X = Inseam.X - 1
            KneeSsHem.Y = KneeInsHem.Y
            dpP0.X = Inseam.X - udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            DrawHemlineSeam(dpP0, KneeSsHem)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(KneeInsHem, KneeSsHem)
        End If
    End Sub

    ''' <summary>
    ''' Front hem allowance. The side corner is found HemWidth along the side seam (SeamAll outside
    ''' it) and mirrored about the hem level, then set exactly HemWidth below the hem. A HemWidth of
    ''' 1.5 and Ss.Y of -40 give -41.5. This reads the module FCrotchExt and FCrotchPt.
    ''' </summary>
    Friend Sub DrawPantFrontHemAllowance(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal FSideHip As Point2d)
        Dim KneeSsHem, KneeInsHem As New Point2d
        Dim AngleW As Double = 0
        Dim Angle2 As Double = 0

        Dim SeamAllowance As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SeamAllowance = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll * 2   'For the extra facings
            Case Else
                SeamAllowance = udtSetting.SeamAll
        End Select
        ' Seated Side Placket gets a square allowance with no mirroring. The side edge is
        ' SeamAllowance out and the inseam edge SeamAll out.
        If udtMeas.SeatedFigure = True And udtStyleText.LStyle = "Side Placket" Then
            'Side hemline
            KneeSsHem.X = Ss.X - SeamAllowance
            KneeSsHem.Y = Ss.Y - udtSetting.HemWidth

            'Inseam hemline
            KneeInsHem.X = Inseam.X + udtSetting.SeamAll
            KneeInsHem.Y = KneeSsHem.Y

            'Draw hemline for Side seam with placket
            dpP0.X = KneeSsHem.X
            dpP0.Y = Ss.Y
            DrawHemlineSeam(dpP0, KneeSsHem)
            dpP0.X = Ss.X - SeamAllowance
            dpP0.Y = Ss.Y
            DrawHemline(dpP0, Ss)

            'Draws top hemline for seam alloance and then the CFFold and then the hemline
            DrawHemlineSeam(KneeSsHem, KneeInsHem)

            'Draw Inseam Hemline
            dpP0.X = Inseam.X + udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            DrawHemlineSeam(dpP0, KneeInsHem)
        Else
            dpP0.X = Ss.X - udtSetting.SeamAll
            dpP0.Y = Ss.Y
            dpP1.X = FSideHip.X - udtSetting.SeamAll
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            Locate(dpP0, dpP1, udtSetting.HemWidth, P0)
            dpP1.X = dpP0.X - udtSetting.HemWidth
            dpP1.Y = Ss.Y
            ' A vertical side seam skips the angle, and the corner drops straight down by
            ' HemWidth.
            If P0.X - dpP0.X <> 0 Then
                AngleW = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, udtSetting.HemWidth, AngleW * 2, KneeSsHem)

                'This is just to take the slight angle out so it's very close to zero on the line but not exact
                KneeSsHem.Y = Ss.Y - udtSetting.HemWidth
            Else
                KneeSsHem.X = dpP0.X
                KneeSsHem.Y = dpP0.Y - udtSetting.HemWidth
            End If
            ' Styles with no side seam get no side edge on the allowance.
            If udtStyleText.LStyle <> "No Sideseam" And udtStyleText.LStyle <> "No Ss Boyfriend" Then
                dpP0.X = Ss.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, KneeSsHem)
            End If

            dpP0.X = Inseam.X + udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            dpP1.X = FCrotchExt + 0.75 - udtSetting.SeamAll
            dpP1.Y = FCrotchPt.Y - FCrotchExt
            Locate(dpP0, dpP1, udtSetting.HemWidth, P0)
            dpP1.X = dpP0.X - udtSetting.HemWidth
            dpP1.Y = Ss.Y
            If P0.X - dpP0.X <> 0 Then
                Angle2 = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, udtSetting.HemWidth, Angle2 * 2, KneeInsHem)
            Else
                KneeInsHem.X = dpP0.X
                KneeInsHem.Y = dpP0.Y - udtSetting.HemWidth
            End If
            ' The inseam corner ends 1 past Inseam.X at the side corner's level, so the top of the
            ' allowance is horizontal.
            KneeInsHem.X = Inseam.X + 1
            KneeInsHem.Y = KneeSsHem.Y
            DrawHemlineSeam(KneeSsHem, KneeInsHem)

            dpP0.X = Inseam.X + udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            DrawHemlineSeam(dpP0, KneeInsHem)
        End If
    End Sub

    ''' <summary>
    ''' Split pants: the shorts part ends at ShortsSS and ShortsInseam, and each seam continues from
    ''' there to the pant hem. SeamAllowance is the front placket width.
    ''' </summary>
    Friend Sub DrawPantsSplitFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, _
                                      ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, _
                                      ByRef Ss As Point2d, ByRef Inseam As Point2d, _
                                      ByVal ShortsSS As Point2d, ByVal ShortsInseam As Point2d)
        Dim KneeLine, CenterPt As Point2d, SeamAllowance As Double = 0
        ' GetFrontKneeLine supplies KneeLine and CenterPt, which decide how each seam is routed
        ' below the shorts.
        GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, KneeLine, CenterPt)
        SeamAllowance = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll

        Select Case udtStyle.PantLegStyle
            Case Pant_Tapered  'Tapered
                If udtStyle.PantsHemline = 13 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    AddLineBP(ShortsSS, P1)
                Else
                    AddLineBP(ShortsSS, Ss)
                End If
                AddLineBP(ShortsInseam, Inseam)
            ' When CenterPt.Y > ShortsInseam.Y, the shorts inseam end has a lower Y than the knee
            ' centre, so both seams run straight from the shorts ends. Otherwise they pass through
            ' the knee points.
            Case 1
                'Determine which leg is longer and then draw from that leg to the longest leg on both sides
                If CenterPt.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsSS, Ss)
                    AddLineBP(ShortsInseam, Inseam)
                Else
                    AddLineBP(ShortsSS, KneeLine)
                    If udtStyle.PantsHemline = 13 Then
                        Locate(Ss, KneeLine, udtSetting.FrontHemDepth, P1)
                        AddLineBP(KneeLine, P1)
                    Else
                        AddLineBP(KneeLine, Ss)
                    End If
                    dpP1.X = CenterPt.X
                    dpP1.Y = CenterPt.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, CenterPt)
                    AddLineBP(CenterPt, Inseam)
                End If
            Case 3
                dAngle = INCHtoRAD(Ss, KneeLine, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(Ss, KneeLine)
                LinePt(KneeLine, Ss, LegLength, -dAngle, Ss)
                dAngle = INCHtoRAD(Inseam, CenterPt, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(Inseam, CenterPt)
                LinePt(CenterPt, Inseam, LegLength, dAngle, Inseam)

                If CenterPt.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsInseam, Inseam)
                    AddLineBP(ShortsSS, Ss)
                Else
                    AddLineBP(ShortsSS, KneeLine)
                    AddLineBP(KneeLine, Ss)

                    dpP1.X = CenterPt.X
                    dpP1.Y = CenterPt.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, CenterPt)
                    AddLineBP(Inseam, CenterPt)
                End If
            Case 4
                ' Style 4 puts both pant hem ends at the same X as the shorts ends.
                Ss.X = ShortsSS.X
                Inseam.X = ShortsInseam.X
                If udtStyle.PantsHemline = 13 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    AddLineBP(ShortsSS, P1)
                Else
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(ShortsSS, Ss)
                    Else
                        AddLineBP(ShortsSS, Ss)
                    End If
                End If
                If udtStyleText.LStyle = "Side Placket" Then
                    ' The placket outer edge is SeamAllowance outside the side seam, with a fold
                    ' marking at half that distance. The hem closing line is drawn only for seated
                    ' figures.
                    dpP0.X = ShortsSS.X - SeamAllowance
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = Ss.X - SeamAllowance
                    dpP1.Y = Ss.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = ShortsSS.X - SeamAllowance / 2
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = Ss.Y
                    DrawMarkings(dpP0, dpP1)
                    dpP1.X = ShortsSS.X - SeamAllowance
                    dpP1.Y = ShortsSS.Y
                    AddLineBP(ShortsSS, dpP1)
                    dpP1.X = Ss.X - SeamAllowance
                    dpP1.Y = Ss.Y
                    If udtMeas.SeatedFigure = True Then
                        AddLineBP(Ss, dpP1)
                    End If
                End If

                AddLineBP(ShortsInseam, Inseam)
            Case 5
                dAngle = INCHtoRAD(KneeLine, Ss, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(KneeLine, Ss)
                LinePt(KneeLine, Ss, LegLength, -dAngle, Ss)
                dAngle = INCHtoRAD(CenterPt, Inseam, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(CenterPt, Inseam)
                LinePt(CenterPt, Inseam, LegLength, dAngle, Inseam)

                If CenterPt.Y > ShortsInseam.Y Then
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(ShortsSS.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(ShortsSS, Ss)
                    Else
                        AddArcBP(ShortsSS, dpP1, Ss)
                    End If
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(ShortsInseam.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(ShortsInseam, Inseam)
                    Else
                        AddArcBP(ShortsInseam, dpP1, Inseam)
                    End If
                Else
                    AddLineBP(ShortsSS, KneeLine)
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(KneeLine.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(KneeLine, Ss)
                    Else
                        AddArcBP(KneeLine, dpP1, Ss)
                    End If

                    dpP1.X = CenterPt.X
                    dpP1.Y = CenterPt.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, CenterPt)
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(CenterPt.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(CenterPt, Inseam)
                    Else
                        AddArcBP(CenterPt, dpP1, Inseam)
                    End If
                End If
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Back split pants. The knee routing mirrors the front, with back signs.
    ''' </summary>
    Friend Sub DrawPantsSplitBackSSInseam(ByRef BSideHip As Point2d, ByRef BSideWaist As Point2d, ByRef BCrotchExt As Double, _
                                     ByRef BCrotchPt As Point2d, ByRef BGrain As Double, ByRef BHem As Double, _
                                     ByRef Ss As Point2d, ByRef Inseam As Point2d, _
                                     ByVal ShortsSS As Point2d, ByVal ShortsInseam As Point2d)
        Dim KneeLine, CenterPt As Point2d, SeamAllowance As Double
        'Find points for the KneeLine and CenterPt at the back inseam that is the longest
        'If the short Inseam is beyond the leg's knee then use this the point to the Ss and then
        'Use the longest inseam that is beyond the knee to use that as the connector
        'This is for the Tapered and Straight leg designs
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, KneeLine, CenterPt)
        ' The back placket uses one button width, unlike the front's two.
        SeamAllowance = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll 'For the extra facings
        Select Case udtStyle.PantLegStyle
            Case Pant_Tapered 'Tapered
                If udtStyle.PantsHemline = 13 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    AddLineBP(ShortsSS, P1)
                Else
                    AddLineBP(ShortsSS, Ss)
                End If
                AddLineBP(Inseam, ShortsInseam)
            Case 1
                'Determine which leg is longer and then draw from that leg to the longest leg on both sides
                If CenterPt.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsSS, Ss)
                    AddLineBP(ShortsInseam, Inseam)
                Else
                    AddLineBP(ShortsSS, KneeLine)
                    If udtStyle.PantsHemline = 13 Then
                        Locate(Ss, KneeLine, udtSetting.FrontHemDepth, P1)
                        AddLineBP(KneeLine, P1)
                    Else
                        AddLineBP(KneeLine, Ss)
                    End If
                    dpP1.X = CenterPt.X
                    dpP1.Y = CenterPt.Y + 0.25
                    AddArcBP(CenterPt, dpP1, ShortsInseam)
                    AddLineBP(Inseam, CenterPt)
                End If
            Case 3
                dAngle = INCHtoRAD(KneeLine, Ss, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(KneeLine, Ss)
                LinePt(KneeLine, Ss, LegLength, dAngle, Ss)
                dAngle = INCHtoRAD(CenterPt, Inseam, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(CenterPt, Inseam)
                LinePt(CenterPt, Inseam, LegLength, -dAngle, Inseam)

                If CenterPt.Y > ShortsInseam.Y Then
                    AddLineBP(ShortsSS, Ss)
                    AddLineBP(ShortsInseam, Inseam)
                Else
                    AddLineBP(ShortsSS, KneeLine)
                    AddLineBP(KneeLine, Ss)

                    dpP1.X = CenterPt.X
                    dpP1.Y = CenterPt.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, CenterPt)
                    AddLineBP(CenterPt, Inseam)
                End If
            Case 4
                Ss.X = ShortsSS.X
                Inseam.X = ShortsInseam.X
                If udtStyle.PantsHemline = 13 Then
                    Locate(Ss, ShortsSS, udtSetting.FrontHemDepth, P1)
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(ShortsSS, P1)
                    Else
                        AddLineBP(ShortsSS, P1)
                    End If
                Else
                    If udtStyleText.LStyle = "Side Placket" Then
                        DrawMarkings(ShortsSS, Ss)
                    Else
                        AddLineBP(ShortsSS, Ss)
                    End If
                End If
                If udtStyleText.LStyle = "Side Placket" Then
                    dpP0.X = ShortsSS.X + SeamAllowance
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = Ss.X + SeamAllowance
                    dpP1.Y = Ss.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = ShortsSS.X + SeamAllowance / 2
                    dpP0.Y = ShortsSS.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = Ss.Y
                    DrawMarkings(dpP0, dpP1)
                    dpP1.X = ShortsSS.X + SeamAllowance
                    dpP1.Y = ShortsSS.Y
                    AddLineBP(ShortsSS, dpP1)
                    dpP1.X = Ss.X + SeamAllowance
                    dpP1.Y = Ss.Y
                    If udtMeas.SeatedFigure = True Then
                        AddLineBP(Ss, dpP1)
                    End If
                End If

                ' Style 4 back adds a short arc at the shorts inseam end down to CenterPt.Y.
                dpP1.X = ShortsInseam.X
                dpP1.Y = CenterPt.Y + 0.25
                dpP2.X = ShortsInseam.X
                dpP2.Y = CenterPt.Y
                AddArcBP(ShortsInseam, dpP1, dpP2)
                AddLineBP(Inseam, ShortsInseam)
            Case 5
                dAngle = INCHtoRAD(KneeLine, Ss, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(KneeLine, Ss)
                LinePt(KneeLine, Ss, LegLength, dAngle, Ss)
                dAngle = INCHtoRAD(CenterPt, Inseam, udtSetting.PantFlare / 2)
                LegLength = LINELENGTH(CenterPt, Inseam)
                LinePt(CenterPt, Inseam, LegLength, -dAngle, Inseam)

                If CenterPt.Y > ShortsInseam.Y Then
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(ShortsSS.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(ShortsSS, Ss)
                    Else
                        AddArcBP(ShortsSS, dpP1, Ss)
                    End If
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(ShortsInseam.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(ShortsInseam, Inseam)
                    Else
                        AddArcBP(ShortsInseam, dpP1, Inseam)
                    End If
                Else
                    AddLineBP(ShortsSS, KneeLine)
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    If Math.Round(KneeLine.X, 1) = Math.Round(Ss.X, 1) Then
                        AddLineBP(KneeLine, Ss)
                    Else
                        AddArcBP(KneeLine, dpP1, Ss)
                    End If

                    dpP1.X = CenterPt.X
                    dpP1.Y = CenterPt.Y + 0.25
                    AddArcBP(ShortsInseam, dpP1, CenterPt)
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    If Math.Round(CenterPt.X, 1) = Math.Round(Inseam.X, 1) Then
                        AddLineBP(CenterPt, Inseam)
                    Else
                        AddArcBP(CenterPt, dpP1, Inseam)
                    End If
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Straight-leg length for the boyfriend front. The inseam is measured like style 4, with the
    ''' crotch arc plus a vertical line. Churidaar Pants get 4 extra length. The parameters shadow
    ''' the module fields with the same names.
    ''' </summary>
    Friend Sub BoyfriendFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal FSideHip As Point2d, ByVal FHem As Double, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d)
        Dim ArcLength As Double = 0
        Dim Length As Double = udtSetting.PantsFinLength
        Select Case udtStyleText.UStyle
            Case "Churidaar Pants"
                Length = udtSetting.PantsFinLength + 4
        End Select
        dpP1.X = FCrotchExt - 0.5
        dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
        dpP2.X = FCrotchExt - 0.75
        dpP2.Y = FCrotchPt.Y - FCrotchExt
        ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)
        dpP0.X = FCrotchExt - 0.75
        dpP0.Y = FCrotchPt.Y - FCrotchExt
        dpP1.X = FCrotchExt - 0.75
        dpP1.Y = 0
        Locate(dpP0, dpP1, Length - ArcLength, Inseam)
        Ss.X = FSideHip.X
        Ss.Y = Inseam.Y
        ' The inseam end sits FHem to the higher-X side of the side hem end. The back uses Ss.X -
        ' BHem, so each piece opens away from its own side seam.
        Inseam.X = Ss.X + FHem
        ' BoyfriendBackPantLength lays off this reduced gdPantSsLength, so this Sub must run
        ' first.
        gdPantSsLength = LINELENGTH(FSideHip, Ss) - 1  'Minus 1 is for because the front sideseam is sewn so the top of the front is 1/4" shorter than the back
    End Sub

    ''' <summary>
    ''' Boyfriend front. Short legs get an inseam arc from (FCrotchExt, FCrotchPt.Y). Longer legs
    ''' get a crotch arc to a knee point FHem from the side hem end, then a straight inseam. Side
    ''' Placket shows the side seam as markings, and No Ss Boyfriend draws no side seam.
    ''' </summary>
    Friend Sub DrawBoyfriendPantsFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, _
                                                ByRef Ss As Point2d, ByRef Inseam As Point2d)
        Dim KneeLine As Double = 0
        If udtSetting.PantsFinLength < udtSetting.KneeDepth - gdCrotchDepth Then
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, Ss)
                Else
                    AddLineBP(FSideHip, Ss)
                End If
            End If
            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(dpP0, dpP1, Inseam)
            If udtStyle.PantGusset Then
                LocatePtArc(dpP0, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(FCrotchPt)
            End If
        Else
            ' The knee line is KneeDepth below the side waist, shifted by SsDrop. A waist Y of 0,
            ' KneeDepth 22 and SsDrop 0.5 give -21.5.
            KneeLine = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, Ss)
                Else
                    AddLineBP(FSideHip, Ss)
                End If
            End If

            Dim KneeInseam As New Point2d
            KneeInseam.X = Ss.X + FHem
            KneeInseam.Y = KneeLine
            dpP1.X = KneeInseam.X
            dpP1.Y = KneeLine + 0.25
            AddArcBP(FCrotchPt, dpP1, KneeInseam)
            If udtStyle.PantGusset Then
                LocatePtArc(FCrotchPt, dpP1, KneeInseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(FCrotchPt)
            End If
            AddLineBP(KneeInseam, Inseam)
        End If

        If udtMeas.SeatedFigure = False Then
            DrawHemline(Ss, Inseam)
            gdFHemline = LINELENGTH(Ss, Inseam)
        End If
    End Sub

    Friend Sub BoyfriendBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal BSideHip As Point2d, ByVal BHem As Double, ByVal BSideWaist As Point2d)
        dpP0.X = BSideHip.X
        ' This equals BSideWaist.Y - HipDepth - 1 + SsDrop, the same start offset the tapered
        ' Slack Subs use.
        dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1 - udtSetting.SsDrop)
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        Locate(dpP0, dpP1, gdPantSsLength, Ss)
        Ss.X = BSideHip.X
        Inseam.X = Ss.X - BHem
        Inseam.Y = Ss.Y
    End Sub

    Friend Sub DrawBoyfriendPantsBackSSInseam(ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d, ByVal BCrotchExt As Double, _
                                     ByVal BCrotchPt As Point2d, ByVal BGrain As Double, ByVal BHem As Double, _
                                     ByRef Ss As Point2d, ByRef Inseam As Point2d)
        Dim KneeLine As Double = 0
        If udtSetting.PantsFinLength < udtSetting.KneeDepth - gdCrotchDepth Then
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(BSideHip, Ss)
                Else
                    AddLineBP(BSideHip, Ss)
                End If
            End If
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(Inseam, dpP1, BCrotchPt)
            If udtStyle.PantGusset Then
                LocatePtArc(BCrotchPt, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(BCrotchPt)
            End If
        Else
            KneeLine = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(BSideHip, Ss)
                Else
                    AddLineBP(BSideHip, Ss)
                End If
            End If

            Dim KneeInseam As New Point2d
            KneeInseam.X = Ss.X - BHem
            KneeInseam.Y = KneeLine
            dpP1.X = KneeInseam.X
            dpP1.Y = KneeLine + 0.25
            AddArcBP(KneeInseam, dpP1, BCrotchPt)
            If udtStyle.PantGusset Then
                LocatePtArc(BCrotchPt, dpP1, KneeInseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(BCrotchPt)
            End If
            AddLineBP(Inseam, KneeInseam)
        End If

        If udtMeas.SeatedFigure = False Then
            DrawHemline(Ss, Inseam)
            gdBHemline = LINELENGTH(Ss, Inseam)
        End If
    End Sub

    ''' <summary>
    ''' Pleated front: the side seam starts from FSideHipNew, while knee and hem positions are still
    ''' computed from FSideHip and the grain. Ss and Inseam are ByVal here, so flare moves do not
    ''' reach the caller.
    ''' </summary>
    Friend Sub DrawPleatedPantsFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideHipNew As Point2d, ByVal FSideWaist As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, _
                                              ByVal Ss As Point2d, ByVal Inseam As Point2d)
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Select Case udtStyle.PantLegStyle
                Case Pant_Tapered
                    'No knee, inseam goes from crotch ext to bottom of pant
                    dpP0.X = FSideHipNew.X
                    dpP0.Y = FSideHipNew.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 1
                    FGrain = FGrain - udtSetting.PantHemMove
                    dpP0.X = FSideHipNew.X
                    dpP0.Y = FSideHipNew.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, Ss)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, Inseam)
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 3
                    dpP0.X = FSideHipNew.X
                    dpP0.Y = FSideHipNew.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dAngle = INCHtoRAD(Ss, dpP0, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, dpP0)
                    LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
                    AddLineBP(dpP0, Ss)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dAngle = INCHtoRAD(Inseam, dpP1, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, dpP1)
                    LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
                    AddLineBP(Inseam, dpP1)
                Case 4
                    dpP0.X = FSideHipNew.X
                    dpP0.Y = FSideHipNew.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If

                    dpP1.X = FCrotchExt - 0.5
                    dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
                    dpP2.X = FCrotchExt - 0.75
                    dpP2.Y = FCrotchPt.Y - FCrotchExt
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FCrotchExt - 0.75
                    dpP0.Y = FCrotchPt.Y - FCrotchExt
                    AddLineBP(dpP0, Inseam)
                    'Godet shape--create hemline length because the hemline is an arc
                    If udtStyleText.PantsHemline = "Godets" Then
                        Locate(Inseam, dpP0, udtSetting.GodetHeight, dpP1)
                        FilledCircleMarking(dpP1)
                    End If
                Case 5
                    dpP0.X = FSideHipNew.X
                    dpP0.Y = FSideHipNew.Y - (1 + udtSetting.HipShape)
                    dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y + 0.25
                    AddArcBP(dpP0, dpP1, Ss)

                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
                    dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    AddArcBP(FCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then
                        LocatePtArc(FCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0)
                        FilledCircleMarking(P0)
                        CircleMarking(FCrotchPt)
                    End If

                    dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                    dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = Inseam.X
                    dpP1.Y = Inseam.Y + 0.25
                    AddArcBP(dpP0, dpP1, Inseam)
                Case Else
            End Select
        Else
            'If PantsFinLength is < KneeDepth - CrotchDepth then the waist is NOT shaped in to the hips
            dpP0.X = FSideHipNew.X
            ' The short branch starts only 1 below FSideHipNew, without HipShape.
            dpP0.Y = FSideHipNew.Y - 1
            AddLineBP(dpP0, Ss)

            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(FCrotchPt, dpP1, Inseam)
            If udtStyle.PantGusset Then
                LocatePtArc(FCrotchPt, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)
                CircleMarking(FCrotchPt)
            End If
        End If

        'Draw Center of Godet and Godet marking
        If udtStyleText.PantsHemline = "Godets" Then
            LocateMid(Ss, Inseam, P0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)

            dpP0.X = P0.X + udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = P0.X - udtSetting.SeamAll
            dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)

            FilledCircleMarking(dpP1)
        End If
    End Sub

    Friend Sub DrawPantsBackHighWaist(ByVal RDart1 As Point2d, ByVal LDart1 As Point2d, _
                                      ByVal RightTop As Point2d, ByVal RightBot As Point2d, ByVal LeftTop As Point2d, ByVal LeftBot As Point2d)
        Dim TopWaist As Double = 2.5
        Locate(LeftTop, LeftBot, TopWaist, P0)
        dpP1.X = dpP0.X - TopWaist
        dpP1.Y = LeftTop.Y
        dAngle = CalcAngle(LeftTop, P0, dpP1)
        LinePt(LeftTop, P0, TopWaist, dAngle * 2, P1)
        AddLineBP(LeftTop, P1)

        Locate(RightTop, RightBot, TopWaist, P0)
        dpP1.X = dpP0.X - TopWaist
        dpP1.Y = RightTop.Y
        dAngle = CalcAngle(RightTop, P0, dpP1)
        LinePt(RightTop, P0, TopWaist, dAngle * 2, P2)
        If udtStyleText.LStyle <> "No Ss Boyfriend" Then
            AddLineBP(RightTop, P2)
        End If
        AddLineBP(P1, P2)

        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        ' This uses the module CbWaistPt, which GetPantDimensions fills.
        dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y + udtSetting.LBDartLength
        FindInt(P1, P2, P0, dpP0, DartPt1)

        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(LDart1, DartPt1)
        dpP0.X = DartPt1.X
        dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        DrawDartLeg(dpP0, DartPt1)
    End Sub

    Friend Sub DrawPantsBackFacedWaist(ByVal RDart1 As Point2d, ByVal LDart1 As Point2d, ByVal RDart2 As Point2d, ByVal LDart2 As Point2d, _
                                       ByVal RDart3 As Point2d, ByVal LDart3 As Point2d, _
                                       ByVal RightTop As Point2d, ByVal RightBot As Point2d, ByVal LeftTop As Point2d, ByVal LeftBot As Point2d)
        Dim FWaistBand As Double = udtSetting.WaistbandWidth

        Locate(LeftTop, LeftBot, FWaistBand, P0)
        dpP1.X = dpP0.X - FWaistBand
        dpP1.Y = LeftTop.Y
        dAngle = CalcAngle(LeftTop, P0, dpP1)
        LinePt(LeftTop, P0, FWaistBand, dAngle * 2, P1)
        AddLineBP(LeftTop, P1)

        Locate(RightTop, RightBot, FWaistBand, P0)
        dpP1.X = dpP0.X - FWaistBand
        dpP1.Y = RightTop.Y
        dAngle = CalcAngle(RightTop, P0, dpP1)
        LinePt(RightTop, P0, FWaistBand, dAngle * 2, P2)
        If udtStyleText.LStyle <> "No Ss Boyfriend" Then
            AddLineBP(RightTop, P2) 'only required when sideseam is used
        End If
        AddLineBP(P1, P2)

        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y + udtSetting.LBDartLength
        FindInt(P1, P2, P0, dpP0, DartPt1)

        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(LDart1, DartPt1)
        dpP0.X = DartPt1.X
        dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        DrawDartLeg(dpP0, DartPt1)

        If udtStyle.NumBWaistDarts = 2 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(RDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(LDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(dpP0, dpP1)
        End If

        If udtStyle.NumBWaistDarts = 3 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(RDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(LDart2, dpP0)

            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(RDart3, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(LDart3, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + FWaistBand
            DrawDartLeg(dpP0, dpP1)
        End If
    End Sub

End Module
