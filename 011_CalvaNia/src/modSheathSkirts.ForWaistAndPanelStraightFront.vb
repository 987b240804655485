Partial Module modSheathSkirts
    ''' <summary>
    ''' Draws the side seam and hem of a sheath straight skirt on the negative-X side. Hip and hem
    ''' points are rotated about FUDartPoint by -dAngle. It writes the shared FSideHip, FSideHem,
    ''' dpP1, LegLength, FrontFinLength and HemAllowance, none of which are declared here, and it
    ''' sets gdFHemline.
    ''' </summary>
    Friend Sub SheathStraightSkirtForWaist(ByVal FUDartPoint As Point2d, _
        ByVal dAngle As Double, ByVal FSideWaist As Point2d)
        Dim FSideInt As Point2d = New Point2d
        ' Layer 1 is selected, and the waist and hip sizes are fetched into shared variables
        ' before any point is placed; FHip is read below.
        Call GetLayer(iLayerNum, colLayerColor, 1)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'now get the fin length.
        'check the front and back length)
        Select Case giGarmentType
            ' Garment type 3 ends the front at hip depth less RaiseWaist, so HipDepth 8 and
            ' RaiseWaist 1 give FrontFinLength -7, with the seam allowance used as hem allowance.
            ' Other types use -FinLength, so FinLength 22 gives -22.
            Case 3
                FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                HemAllowance = udtSetting.SeamAll
            Case Else
                HemAllowance = udtSetting.HemWidth
                FrontFinLength = 0 - udtSetting.FinLength
        End Select
        ' With WaistFit 2 the hip and hem points drop straight down from the side waist; otherwise
        ' they sit at -FHip. The hip is always at Y -HipDepth, so Y runs negative below the waist.
        If udtStyle.WaistFit = 2 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = FrontFinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength
        End If
        ' There are three cases, by how far down the hem sits: at or above the lower dart length,
        ' at or above hip depth, or below the hip. With LFDartLength 5 and HipDepth 8, a
        ' FrontFinLength of -4 takes the first case, -7 the second and -22 the last.
        If FrontFinLength >= -udtSetting.LFDartLength Then
            ' dpP1 starts 0.25 above the hip point and is rotated with it, so it can serve as the
            ' middle point when the side is drawn as an arc.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            'rotate by the waist rotation angle
            LegLength = LINELENGTH(FUDartPoint, dpP1)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
            ' LocatePtArc re-derives dpP1 and FSideHem from the waist, dpP1 and hip using
            ' distances of |FrontFinLength+0.25| and |FrontFinLength|. For -4 these are 3.75 and
            ' 4, so dpP1 stays 0.25 short of the hem point.
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength + 0.25), dpP1)
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
            ' A side waist left of the hip, or within 0.1 of it in X, gives a straight side line,
            ' which is skipped when waist and hem share the same Y; otherwise the side is an arc
            ' through dpP1.
            If FSideWaist.X < FSideHip.X Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                Call AddArcBP(FSideWaist, dpP1, FSideHem)
            End If
        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            'rotate by the waist rotation angle
            LegLength = LINELENGTH(FUDartPoint, dpP1)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength + 0.25), dpP1)
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
            If FSideWaist.X < FSideHip.X Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                Call AddArcBP(FSideWaist, dpP1, FSideHem)
            End If
        Else
            ' Hem below the hip: the waist-to-hip part is a line or an arc, tested against the
            ' rotated dpP1 rather than the hip. The hem point is then rotated about FUDartPoint as
            ' well and joined to the hip by a straight line.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            'rotate by the waist rotation angle
            LegLength = LINELENGTH(FUDartPoint, dpP1)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
            If FSideWaist.X < dpP1.X Then
                Call AddLineBP(FSideWaist, FSideHip)
            ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                Call AddLineBP(FSideWaist, FSideHip)
            Else
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
            End If
            LegLength = LINELENGTH(FUDartPoint, FSideHem)
            LinePt(FUDartPoint, FSideHem, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FSideHip, FSideHem)
        End If
        'now draw the front hemline. for straight skirt the front hemline and side hemline are same.for pegged its not equal.
        FSideInt.X = 0 : FSideInt.Y = FrontFinLength
        Call AddLineBP(gdpRightDartInt1, FSideInt) 'add the front line
        ' The side part runs from gdpLeftDartInt1 to FSideHem. The printed hemline adds that
        ' length, FUDartPoint.X negated and gdFHemlineExt: a side part of 4, an X of -3 and an
        ' extension of 0.5 give 7.5.
        Call AddLineBP(gdpLeftDartInt1, FSideHem)
        'Add the value for printing hemline
        gdFHemline = LINELENGTH(gdpLeftDartInt1, FSideHem) + -FUDartPoint.X + gdFHemlineExt
    End Sub
    ''' <summary>
    ''' Mirror of the left routine for the positive-X side: the hip is at +FHip, rotation is by
    ''' +dAngle about DartPoint, and the X comparisons are reversed. It then draws the hem according
    ''' to FWaistStyle and, when SeamAll is positive, a hem seam band.
    ''' </summary>
    Friend Sub SheathRightStraightSkirtForWaist(ByVal DartPoint As Point2d, _
        ByVal dAngle As Double, ByVal FSideWaist As Point2d)
        Dim FSideInt As Point2d = New Point2d
        Call GetLayer(iLayerNum, colLayerColor, 1)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'now get the fin length.
        'check the front and back length)
        Select Case giGarmentType
            Case 3
                FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                HemAllowance = udtSetting.SeamAll
            Case Else
                HemAllowance = udtSetting.HemWidth
                FrontFinLength = 0 - udtSetting.FinLength
        End Select
        If udtStyle.WaistFit = 2 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = FrontFinLength
        Else
            ' Positive FHip places the side to the right of the centre line.
            FSideHip.X = FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FHip
            FSideHem.Y = FrontFinLength
        End If
        If FrontFinLength >= -udtSetting.LFDartLength Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            'rotate by the waist rotation angle
            LegLength = LINELENGTH(DartPoint, dpP1)
            LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(DartPoint, FSideHip)
            LinePt(DartPoint, FSideHip, LegLength, dAngle, FSideHip)

            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength + 0.25), dpP1)
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
            ' This test is reversed from the left side: a side waist right of the hip, or within
            ' 0.1 of it, gives a straight line.
            If FSideWaist.X > FSideHip.X Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                Call AddArcBP(FSideWaist, dpP1, FSideHem)
            End If
        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            'rotate by the waist rotation angle
            LegLength = LINELENGTH(DartPoint, dpP1)
            LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(DartPoint, FSideHip)
            LinePt(DartPoint, FSideHip, LegLength, dAngle, FSideHip)

            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength + 0.25), dpP1)
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
            If FSideWaist.X > FSideHip.X Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                Call AddArcBP(FSideWaist, dpP1, FSideHem)
            End If
        Else
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            'rotate by the waist rotation angle
            LegLength = LINELENGTH(DartPoint, dpP1)
            LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(DartPoint, FSideHip)
            LinePt(DartPoint, FSideHip, LegLength, dAngle, FSideHip)
            ' This case compares against the rotated dpP1, as the left routine does, but with the
            ' sense reversed.
            If FSideWaist.X > dpP1.X Then
                Call AddLineBP(FSideWaist, FSideHip)
            ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                Call AddLineBP(FSideWaist, FSideHip)
            Else
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
            End If
            LegLength = LINELENGTH(DartPoint, FSideHem)
            LinePt(DartPoint, FSideHem, LegLength, dAngle, FSideHem)
            Call AddLineBP(FSideHip, FSideHem)
        End If
        'now draw the front hemline. for straight skirt the front hemline and side hemline are same.for pegged its not equal.
        Select Case udtStyle.FWaistStyle
            Case 1
                FSideInt.X = 0 : FSideInt.Y = FrontFinLength
                Call DrawHemline(gdpRightDartInt1, FSideInt) 'add the front line
                Call DrawHemline(gdpLeftDartInt1, FSideHem)
                'Add the value for printing hemline
                gdFHemline = LINELENGTH(gdpLeftDartInt1, FSideHem) + -DartPoint.X + gdFHemlineExt
            Case 2
                FSideInt.X = 0 : FSideInt.Y = FrontFinLength
                Call AddLineBP(gdpLeftDartInt1, FSideHem)
                ' The arc's middle point starts 0.25 in from the side hem. If LocatePtArc with
                ' 0.25 leaves it right of gdpRightDartInt1, it is recomputed with -0.25. It is
                ' then raised 0.1 before the arc from gdpRightDartInt1 to FSideInt is drawn.
                dpP1.X = FSideHem.X - 0.25
                dpP1.Y = FSideHem.Y
                Call LocatePtArc(gdpRightDartInt1, dpP1, _
                        FSideHem, 0.25, dpP1)
                If dpP1.X > gdpRightDartInt1.X Then
                    Call LocatePtArc(gdpRightDartInt1, dpP1, _
                            FSideHem, -0.25, dpP1)
                End If
                dpP1.Y = dpP1.Y + 0.1
                Call AddArcBP(gdpRightDartInt1, dpP1, FSideInt)
        End Select
        'check if seams are to be added
        If udtSetting.SeamAll > 0 Then
            Select Case udtStyle.FWaistStyle
                Case 1
                    ' A vertical edge sits SeamAll right of gdpRightDartInt1 and drops
                    ' HemAllowance below the hem; a horizontal edge runs from its foot to the
                    ' centre line. With HemAllowance 1.5 and the hem at -22, the foot is at Y
                    ' -23.5.
                    dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    ' Each end of the side hem is moved by -SeamAll along the line to the other
                    ' end. This overwrites the shared gdpLeftDartInt1 and FSideHem, so any later
                    ' code sees the moved points.
                    Call Locate(gdpLeftDartInt1, FSideHem, -udtSetting.SeamAll, gdpLeftDartInt1)
                    Call Locate(FSideHem, gdpLeftDartInt1, -udtSetting.SeamAll, FSideHem)

                    ' P0 and P1 lie HemAllowance in from each moved end and are turned by gdRAngle
                    ' in opposite senses about those ends. They give the far edge P0-P1 and the
                    ' two short sides of the hem band.
                    Call Locate(gdpLeftDartInt1, FSideHem, HemAllowance, P0)
                    Call Locate(FSideHem, gdpLeftDartInt1, HemAllowance, P1)
                    Call LinePt(gdpLeftDartInt1, P0, HemAllowance, -gdRAngle, P0)
                    Call LinePt(FSideHem, P1, HemAllowance, gdRAngle, P1)

                    Call DrawHemlineSeam(P0, P1)

                    Call DrawHemlineSeam(gdpLeftDartInt1, P0)
                    Call DrawHemlineSeam(FSideHem, P1)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Flared version: the side hem is rotated about DartPoint by the dart angle, then about
    ''' FSideWaist by dFlareAngle, and the hem is drawn as a curve. giFBodySide 0 or 2 works on the
    ''' negative-X side with negated angles, and 1 works on the positive side.
    ''' </summary>
    Friend Sub SheathFlaredSkirtForWaist(ByVal DartPoint As Point2d, _
        ByVal dAngle As Double, ByVal FSideWaist As Point2d, _
        ByVal BSideWaist As Point2d, ByVal FHip As Double)
        'now generating the flaredskirt
        Call GetLayer(iLayerNum, colLayerColor, 1)


        'first draw line and side line
        FrontFinLength = 0 - udtSetting.FinLength

        ' Any other giFBodySide value leaves FSideHem as it was.
        Select Case giFBodySide
            Case 0, 2
                FSideHem.X = -FHip
                FSideHem.Y = FrontFinLength
            Case 1
                FSideHem.X = FHip
                FSideHem.Y = FrontFinLength
        End Select

        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = udtMeas.Cf
        ' dFlareAngle comes from INCHtoRAD over the segment from the origin to (0, Cf) with
        ' HemFlare. It is used only to swing the side hem about FSideWaist.
        dFlareAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)

        ' A straight hem piece runs from DartPoint's X to the centre line at hem level.
        dpP0.X = DartPoint.X
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        Call DrawHemline(dpP0, dpP1)


        Select Case giFBodySide
            Case 0, 2
                'incrment from the center to selected dart point by the dart angle
                dpP0.X = DartPoint.X : dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(DartPoint, dpP0)
                LinePt(DartPoint, dpP0, LegLength, -dAngle, FCenterHem)

                LegLength = LINELENGTH(DartPoint, FSideHem)
                LinePt(DartPoint, FSideHem, LegLength, -dAngle, FSideHem)
                'after this get the flare angle and rotate it
                LegLength = LINELENGTH(FSideWaist, FSideHem)
                LinePt(FSideWaist, FSideHem, LegLength, -dFlareAngle, FSideHem)

            Case 1
                dpP0.X = DartPoint.X : dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(DartPoint, dpP0)
                LegLength = LINELENGTH(DartPoint, FSideHem)
                LinePt(DartPoint, FSideHem, LegLength, dAngle, FSideHem)
                LegLength = LINELENGTH(FSideWaist, FSideHem)
                LinePt(FSideWaist, FSideHem, LegLength, dFlareAngle, FSideHem)
        End Select

        'add the curve and make the flaring skirt
        FCenterHem.X = gdpLeftDartInt1.X : FCenterHem.Y = gdpLeftDartInt1.Y
        ' The side seam is skipped when waist and hem share a Y. FCenterHem, taken just above from
        ' gdpLeftDartInt1, is the centre end of the hem curve.
        If FSideWaist.Y <> FSideHem.Y Then
            Call AddLineBP(FSideWaist, FSideHem)
        End If
        'check the front side width and add curve accordingly
        Select Case giFBodySide
            Case 0, 2
                ' P0 lies 0.25 up the side from the hem and is turned by gdRAngle about FSideHem,
                ' with the sign following the body side. It is the middle point of the curve from
                ' FSideHem to FCenterHem.
                Call Locate(FSideHem, FSideWaist, 0.25, P0)
                Call LinePt(FSideHem, P0, 0.25, -gdRAngle, P0)
            Case 1
                Call Locate(FSideHem, FSideWaist, 0.25, P0)
                Call LinePt(FSideHem, P0, 0.25, gdRAngle, P0)
        End Select
        ' gdFHemline uses LENGTHOFARC over the same three points, plus DartPoint.X negated and
        ' gdFHemlineExt.
        Call DrawHemlineCurve(FSideHem, P0, FCenterHem)

        'Add the value for printing hemline
        gdFHemline = LENGTHOFARC(FCenterHem, P0, FSideHem) + -DartPoint.X + gdFHemlineExt

        ' HemAllowance is not set in this routine, so these seams use whatever value it last held
        ' from an earlier call.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = DartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = DartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = DartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)

            ' P1 lies HemAllowance from FCenterHem with respect to the hem curve and is turned by
            ' gdRAngle. P2 and P3 are then SeamAll in from FCenterHem and P1, turned in opposite
            ' senses, and joined.
            Call LocatePtArc(FCenterHem, P0, FSideHem, HemAllowance, P1)
            Call LinePt(FCenterHem, P1, HemAllowance, gdRAngle, P1)

            Call Locate(FCenterHem, P1, udtSetting.SeamAll, P2)
            Call LinePt(FCenterHem, P2, udtSetting.SeamAll, gdRAngle, P2)

            Call Locate(P1, FCenterHem, udtSetting.SeamAll, P3)
            Call LinePt(P1, P3, udtSetting.SeamAll, -gdRAngle, P3)

            Call DrawHemlineSeam(P2, P3)

            ' dpP1 is placed at distance -HemWidth from FSideHem on the side line. P4 and P0 are
            ' SeamAll from FSideHem and dpP1, each then turned, and the inner hem curve runs from
            ' P0 through dpP1 to P3.
            Call Locate(FSideHem, FSideWaist, -udtSetting.HemWidth, dpP1)
            Call Locate(FSideHem, FSideWaist, udtSetting.SeamAll, P4)
            Call LinePt(FSideHem, P4, udtSetting.SeamAll, gdRAngle, P4)

            Call Locate(dpP1, FSideHem, udtSetting.SeamAll, P0)
            Call LinePt(dpP1, P0, udtSetting.SeamAll, gdRAngle, P0)
            Call DrawHemlineSeam(P0, P4)
            Call DrawHemlineCurve(P0, dpP1, P3)
        End If
    End Sub
    ''' <summary>
    ''' Front princess-panel straight skirt: it sets the side hip, lowers the dart points to suit
    ''' the hem, and draws the side seam according to how far down the hem falls. It then hands all
    ''' points to SkirtFrontPrincessPanelHemShapes.
    ''' </summary>
    Friend Sub SheathPrincessPanelStraightSkirtFront(ByVal WaistRightDart As Point2d, _
        ByVal WaistLeftDart As Point2d, ByVal SideWaistRightDart As Point2d, _
        ByVal SideWaistLeftDart As Point2d, ByVal FUDartPoint As Point2d, _
        ByVal SideFUDartPoint As Point2d, ByVal FSideWaist As Point2d, _
        ByVal FHip As Double)

        Dim FSHemInt As Point2d = New Point2d
        Dim SideFHemInt As Point2d = New Point2d
        ' For WaistFit 2 the hip and hem fall straight from the side waist, with the hem starting
        ' at SideFrontFinLength. For other fits only the hip is set, and FSideHem is passed on as
        ' it stands to CalcFrontSkirtHemline.
        If udtStyle.WaistFit = 2 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = SideFrontFinLength ' firstly straight
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If

        Call CalcFrontSkirtHemline(FSHemInt, FSideHip, FSideHem)
        ' The lower dart point sits LFDartLength down but never below the hem intersection. With
        ' LFDartLength 5 and FSHemInt.Y -4, it moves up to -3.5.
        FLDartPoint.X = FUDartPoint.X : FLDartPoint.Y = -udtSetting.LFDartLength
        If FSHemInt.Y > -udtSetting.LFDartLength Then
            FLDartPoint.Y = FSHemInt.Y + 0.5
        End If

        ' The side panel's lower dart shares that Y. The centre hem and the side hem intersection
        ' take the dart X values at hem level.
        SideFLDartPoint.X = SideFUDartPoint.X : SideFLDartPoint.Y = FLDartPoint.Y
        FCenterHem.X = FLDartPoint.X : FCenterHem.Y = FSHemInt.Y

        SideFHemInt.X = SideFUDartPoint.X : SideFHemInt.Y = FSideHem.Y

        ' This routine draws on layer 5, where the others use layer 1.
        GetLayer(iLayerNum, colLayerColor, 5)
        ' There are four cases on the side hem's Y: at or above the dart length, exactly at hip
        ' depth, between the two, or below the hip. With LFDartLength 5 and HipDepth 8, a Y of -4,
        ' -8, -6 and -22 takes them in that order.
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            'this is straight skirt with pegged width
            'first get the side single lines and box pleats.
            Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            ' Unless the garment type is 3 or ULength is 4, the side hem Y is reset to -FinLength
            ' after CalcFrontSideHemInt has run.
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then
                FSideHem.Y = 0 - udtSetting.FinLength
            End If
            ' Fits 1 and 3 may curve the side through a point 0.25 above the hem. Any other fit
            ' draws a straight line whenever the Ys differ.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If FSideWaist.Y <> FSideHem.Y Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                    Call AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            End If
        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            'this is straight skirt with pegged width
            'first get the side single lines and box pleats.
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then
                ' The exact hip-depth case calls CalcFrontSideHemInt before nothing; it only
                ' resets the hem Y and draws.
                FSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If FSideWaist.Y <> FSideHem.Y Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                    Call AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            End If
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then
                FSideHem.Y = 0 - udtSetting.FinLength
            End If

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If FSideWaist.Y <> FSideHem.Y Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                    Call AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            End If
        Else
            ' Below the hip, dpP1 is set before the Y reset, so the arc's middle point stays 0.25
            ' above the hip, while the line-or-arc test still compares against FSideHem.X.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            'this is with side angle
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then
                FSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHip)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, FSideHip)
                Else
                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHip)
            End If

            ' The hip-to-hem part is a box pleat when SsBoxPleat is set, and otherwise a straight
            ' line.
            If udtStyle.SsBoxPleat = True Then
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                Call AddLineBP(FSideHip, FSideHem)
            End If
        End If

        ' FSideHem arrives here carrying whatever Y the chosen case left in it.
        Call SkirtFrontPrincessPanelHemShapes(FSHemInt, FCenterHem, SideFHemInt, _
            WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, _
            FLDartPoint, SideFLDartPoint, FSideHip, FSideHem)

    End Sub
End Module
