''' <summary>
''' Builds the lower leg of the pants front and back. The Slack routines place the side-seam hem
''' point Ss and the inseam hem point Inseam, the SSInseam routines draw the side seam and inseam
''' down to those points, and the hemline routines add the hem allowance outline around them. The
''' two princess routines draw hem allowance boxes for straight princess pieces, with layer and
''' colour chosen from the garment type. SlackFrontPantLength must run before SlackBackPantLength,
''' because the back reads gdPantSsLength, which only the front sets. The routines reuse
''' module-level scratch points such as dpP0–dpP2, P0–P2 and DartAngle, so each call overwrites what
''' the previous one left there.
''' </summary>
Module modPantLengths
    Dim HemAllowance As Double
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim MidFlarePt As Point2d
    Dim CbDart As Double
    Dim CbWaist As Point2d
    Dim CrotchPt As Point2d
    Dim BCrotchPt As Point2d
    Dim DartPt1 As Point2d
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double
    Dim SDart As Double
    Dim Crotch As Double
    Dim DartAngle As Double
    Dim dAngle As Double
    Dim LegLength As Double
    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim Ss As Point2d
    Dim Inseam As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim FCwd As Double
    Dim BCwd As Double
    Dim FDart As Double
    Dim BDart As Double
    Dim MidHem As Point2d
    Dim MidKnee As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d

    Friend Sub SlackFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        '
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        '****************************************
        '*         Calculate Straight Sides     *
        '****************************************

        'Set the Finished Length
        dpP0.X = FCrotchExt - 0.75
        ' dpP0 is the front crotch point at (FCrotchExt − 0.75, CrotchPt.Y − FCrotchExt). dpP1
        ' sits on Y = 0 at the inseam side of the hem (grain + half hem). Locate is given this
        ' line and the finished length less FCrotchExt, and Inseam is taken from it.
        dpP0.Y = CrotchPt.Y - FCrotchExt
        dpP1.X = FSideHip.X + FGrain + (FHem / 2)
        dpP1.Y = 0
        Locate(dpP0, dpP1, udtSetting.PantsFinLength - FCrotchExt, Inseam)

        'Calculate the Short Point
        P0.X = FSideHip.X + FGrain - (FHem / 2) + udtSetting.KneeCir
        ' P0 is the knee point on the side seam, one KneeCir outside the side hem edge, at knee
        ' depth below the side waist adjusted by SsDrop. Together with P1 on Y = 0, it gives the
        ' lower side-seam line.
        P0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        P1.X = FSideHip.X + FGrain - (FHem / 2)
        P1.Y = 0
        P2.X = Inseam.X - 20
        ' P2 keeps Inseam's Y and lies 20 units away in X, so Inseam and P2 define a horizontal
        ' line at the hem level found by Locate. FindInt is given that line and the P0–P1
        ' side-seam line, and Ss comes from it.
        P2.Y = Inseam.Y
        FindInt(Inseam, P2, P0, P1, Ss)
        ' Only the X coordinates are reset, so the Y values from Locate and FindInt survive. The
        ' hem width then becomes exactly FHem around the grain line. For example, FSideHip.X = 10,
        ' FGrain = 5 and FHem = 8 give Ss.X = 11 and Inseam.X = 19.
        Inseam.X = FSideHip.X + FGrain + (FHem / 2)
        Ss.X = FSideHip.X + FGrain - (FHem / 2)
        ' The length is measured from the knee point to Ss after the width reset but before the
        ' PantHemMove shift. SlackBackPantLength reuses it so the back side seam below the knee
        ' matches the front.
        gdPantSsLength = LINELENGTH(P0, Ss)
        'move width to make room for adding hem length
        Ss.X = Ss.X - udtSetting.PantHemMove
        ' The front moves left by PantHemMove. DrawPantsFrontSSInseam subtracts the same amount
        ' from FGrain so its knee points stay aligned with these shifted hem points.
        Inseam.X = Inseam.X - udtSetting.PantHemMove
    End Sub

    Friend Sub SlackBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        '
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        '****************************************
        '*         Calculate Straight Sides     *
        '****************************************

        'Calculate the Short Point
        dpP0.X = BSideHip.X - BGrain + BHem / 2 - udtSetting.KneeCir
        ' This is the back knee point, mirrored from the front: the grain offset is subtracted and
        ' the point lies KneeCir beyond the side hem edge.
        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        dpP1.X = BSideHip.X - BGrain + BHem / 2
        dpP1.Y = 0
        ' Ss comes from Locate at gdPantSsLength along the line from the knee point toward the
        ' side hem point on Y = 0. That value must already have been set by SlackFrontPantLength.
        Locate(dpP0, dpP1, gdPantSsLength, Ss)

        'calculate the bottom of the pattern
        P0.X = -(gdBodyWidth + BCrotchExt)
        ' P0 is the back crotch point, at X = −(gdBodyWidth + BCrotchExt). The P0–P1 line is the
        ' back inseam, and it is intersected with a horizontal line through Ss to get Inseam.
        P0.Y = BCrotchPt.Y
        P1.X = BSideHip.X - BGrain - BHem / 2
        P1.Y = 0
        P2.X = Ss.X + 20
        P2.Y = Ss.Y
        FindInt(Ss, P2, P0, P1, Inseam)
        Inseam.X = BSideHip.X - BGrain - (BHem / 2)
        ' As on the front, only X is reset, giving a hem width of BHem. On the back, Ss is on the
        ' + side and Inseam on the − side of BSideHip.X − BGrain.
        Ss.X = BSideHip.X - BGrain + (BHem / 2)
        'move width to make room for adding hem length
        Ss.X = Ss.X + udtSetting.PantHemMove
        ' The back shifts right by PantHemMove, the opposite direction to the front.
        ' DrawPantsBackSSInseam offsets BGrain to match.
        Inseam.X = Inseam.X + udtSetting.PantHemMove
    End Sub

    ''' <summary>
    ''' Nothing is drawn unless SeamAll is positive. The parameters shadow the module fields of the
    ''' same names, but P0, P1, P2 and DartAngle are the module fields and are overwritten here.
    ''' </summary>
    Friend Sub DrawPantsFrontHemline(ByRef Ss As Point2d, ByRef FSideHip As Point2d, ByRef FSideWaist As Point2d, ByRef Inseam As Point2d, ByRef FCrotchExt As Double, ByRef CrotchPt As Point2d)
        '
        '****************************************
        '*              Add Seamline/Hemline    *
        '****************************************
        If udtSetting.SeamAll > 0.0# Then
            'Calculate points on pattern's hip line
            dpP0.X = Ss.X - udtSetting.SeamAll
            ' dpP0 is the side hem point moved outward by SeamAll. dpP1 is the hip point, lowered
            ' by 1 + HipShape to match the side seam drawn in DrawPantsFrontSSInseam. P0 is then
            ' located HemWidth along that line.
            dpP0.Y = Ss.Y
            dpP1.X = FSideHip.X - udtSetting.SeamAll
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            Locate(dpP0, dpP1, udtSetting.HemWidth, P0)

            'Calculate last point on hip line before hemline
            dpP1.X = dpP0.X - udtSetting.HemWidth
            dpP1.Y = Ss.Y
            ' When the seam leans, the angle between it and a horizontal reference is doubled and
            ' passed to LinePt to place P1 HemWidth from dpP0. When the seam is vertical (equal
            ' X), CalcAngle is skipped and P1 is set HemWidth lower in Y.
            If (P0.X - dpP0.X) <> 0 Then
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                Call LinePt(dpP0, P0, udtSetting.HemWidth, (DartAngle * 2), P1)
            Else
                P1.X = dpP0.X
                P1.Y = dpP0.Y - udtSetting.HemWidth
            End If

            'Draw HemLine 1
            dpP0.X = Ss.X - udtSetting.SeamAll
            dpP0.Y = Ss.Y
            Call DrawHemlineSeam(dpP0, P1)

            'Calculate points on pattern's Crotch
            dpP0.X = Inseam.X + udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            ' This is the crotch point on the inseam side: FCrotchExt + 0.75 less the seam
            ' allowance, where the Slack routine used FCrotchExt − 0.75. It is used only to give
            ' the direction of the inseam for Locate.
            dpP1.X = FCrotchExt + 0.75 - udtSetting.SeamAll
            dpP1.Y = CrotchPt.Y - FCrotchExt
            Locate(dpP0, dpP1, udtSetting.HemWidth, P0)

            'Add Hemline for Crotch
            dpP1.X = dpP0.X - udtSetting.HemWidth
            dpP1.Y = Ss.Y
            If (P0.X - dpP0.X) <> 0 Then
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                Call LinePt(dpP0, P0, udtSetting.HemWidth, (DartAngle * 2), P2)
            Else
                P2.X = dpP0.X
                P2.Y = dpP0.Y - udtSetting.HemWidth
            End If
            ' P1 and P2 close the bottom of the hem allowance between the side seam and the
            ' inseam.
            Call DrawHemlineSeam(P1, P2)

            dpP0.X = Inseam.X + udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            Call DrawHemlineSeam(dpP0, P2)
        End If
    End Sub

    Friend Sub DrawPantsBackHemline(ByRef Ss As Point2d, ByRef Inseam As Point2d, ByRef BSideHip As Point2d, ByRef BSideWaist As Point2d)
        '
        Dim P1 As Point2d
        ' These locals shadow the module's P1 and P2, but P0 and dpP0–dpP1 are still the shared
        ' module fields.
        Dim P2 As Point2d
        '
        '****************************************
        '*              Add Seamline/Hemline    *
        '****************************************
        If udtSetting.SeamAll > 0.0# Then
            'Calculate points on pattern's hip line
            dpP0.X = Ss.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            dpP1.X = BSideHip.X + udtSetting.SeamAll
            ' This mirrors the front: the seam allowance is added to X because the back side seam
            ' lies on the + side.
            dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            Locate(dpP0, dpP1, udtSetting.HemWidth, P0)

            'Calculate last point on hip line before hemline
            dpP1.X = dpP0.X - udtSetting.HemWidth
            dpP1.Y = Ss.Y
            If (P0.X - dpP0.X) <> 0 Then
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                Call LinePt(dpP0, P0, udtSetting.HemWidth, (DartAngle * 2), P1)
            Else
                P1.X = dpP0.X
                P1.Y = dpP0.Y - udtSetting.HemWidth
            End If

            'Draw Hemline Seam
            dpP0.X = Ss.X + udtSetting.SeamAll
            dpP0.Y = Ss.Y
            Call DrawHemlineSeam(dpP0, P1)

            'Calculate points on pattern's Crotch
            P2.X = Inseam.X - 1
            P2.Y = P1.Y
            dpP0.X = Inseam.X - udtSetting.SeamAll
            dpP0.Y = Inseam.Y
            Call DrawHemlineSeam(dpP0, P2)
            Call DrawHemlineSeam(P1, P2)
        End If
    End Sub

    ''' <summary>
    ''' FGrain is ByRef, so the caller's value is reduced by PantHemMove, and each further call
    ''' reduces it again.
    ''' </summary>
    Friend Sub DrawPantsFrontSSInseam(ByRef FSideHip As Point2d, ByRef FSideWaist As Point2d, ByRef FCrotchExt As Double, ByRef CrotchPt As Point2d, ByRef FGrain As Double, ByRef FHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d)
        '
        Dim PantWaist As Double
        '
        '****************************************
        '*         Calculate Straight Sides     *
        '****************************************

        PantWaist = 0.0#
        ' PantWaist holds the knee-level Y, the same value the Slack routines used for their knee
        ' point, so the lines drawn here pass through that point.
        PantWaist = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        FGrain = FGrain - udtSetting.PantHemMove
        'If PantsFinLength is smaller than PantsKneeLength then do not draw knee dart
        'PantsKneeLength between Waist and Knee.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'Add Front Left Side Seamline
            'Front Side Seam first point
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            ' The side-seam knee point is KneeCir outside the side hem edge. The side seam is
            ' drawn as two straight lines: hip to knee, then knee to Ss.
            dpP1.X = (FSideHip.X + FGrain) - (FHem / 2) - udtSetting.KneeCir
            dpP1.Y = PantWaist
            AddLineBP(dpP0, dpP1) 'draw line
            'Front Side Seam second point
            dpP0.X = (FSideHip.X + FGrain) - (FHem / 2) - udtSetting.KneeCir
            dpP0.Y = PantWaist
            AddLineBP(dpP0, Ss) 'draw line
            'Front Side of Inseam
            dpP1.X = (FSideHip.X + FGrain) + FHem / 2 + udtSetting.KneeCir
            dpP1.Y = PantWaist + 0.25
            dpP2.X = (FSideHip.X + FGrain) + FHem / 2 + udtSetting.KneeCir
            dpP2.Y = PantWaist
            ' The inseam from the crotch down to the knee is an arc built from CrotchPt, a point
            ' 0.25 above the knee point, and the knee point itself. A straight line then continues
            ' from the knee point to Inseam.
            AddArcBP(CrotchPt, dpP1, dpP2) 'draw arc
            dpP0.X = (FSideHip.X + FGrain) + FHem / 2 + udtSetting.KneeCir
            dpP0.Y = PantWaist
            AddLineBP(dpP0, Inseam)
        Else 'draw a simple straight line
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(dpP0, Ss)
            ' In the short branch, the arc starts at X = FCrotchExt on the crotch line rather than
            ' at CrotchPt.X, and ends at Inseam through a point 0.25 above it.
            dpP0.X = FCrotchExt
            dpP0.Y = CrotchPt.Y
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            AddArcBP(dpP0, dpP1, Inseam)
        End If
        ' Both branches finish by drawing the hemline between the same Ss and Inseam points.
        DrawHemline(Ss, Inseam)
    End Sub
    '
    Friend Sub DrawPantsBackSSInseam(ByRef BSideHip As Point2d, ByRef BSideWaist As Point2d, ByRef BCrotchExt As Double, ByRef BCrotchPt As Point2d, ByRef BGrain As Double, ByRef BHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d)
        '
        Dim PantWaist As Double

        '****************************************
        '*         Calculate Straight Sides     *
        '****************************************

        PantWaist = 0.0#
        PantWaist = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        ' Subtracting PantHemMove from BGrain moves the X values below, which have the form
        ' BSideHip.X − BGrain, by +PantHemMove. This matches the rightward shift applied in
        ' SlackBackPantLength.
        BGrain = BGrain - udtSetting.PantHemMove
        'If PantsFinLength is smaller than PantsKneeLength then do not draw knee dart
        'PantsKneeLength between Waist and Knee.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'Add Back Left Side Inseam
            'Back Side Seam first point
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP1.Y = PantWaist
            AddLineBP(dpP0, dpP1)
            dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP0.Y = PantWaist
            AddLineBP(dpP0, Ss)
            dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP0.Y = PantWaist
            dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP1.Y = PantWaist + 0.25
            ' The back arc runs from the inner knee point through a point 0.25 above it to
            ' BCrotchPt, the reverse order from the front.
            AddArcBP(dpP0, dpP1, BCrotchPt)
            dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP1.Y = PantWaist
            AddLineBP(Inseam, dpP1)
        Else 'draw a simple straight line
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(dpP0, Ss)
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            ' In the short branch, the arc goes from Inseam through a point 0.25 above it to
            ' BCrotchPt.
            AddArcBP(Inseam, dpP1, BCrotchPt)
        End If
        DrawHemline(Ss, Inseam)
    End Sub

    Friend Sub DrawStraightPrincessFrontHemline(ByRef CfHem As Point2d, ByRef FSideHem As Point2d, ByRef FCenterHem As Point2d)
        '
        Dim HemWidth As Double
        '
        '****************************************
        '*              Add Seamline/Hemline    *
        '****************************************
        Select Case giGarmentType
            ' Types 1, 2, 4 and 7 use the full HemWidth on layer 0. For types 3 and 8, flags 1 and
            ' 2 use layer 0 and only SeamAll as the hem depth, and flag 5 uses layer 8 with
            ' HemWidth. Any other type or flag leaves HemWidth at 0 and the layer and colour as
            ' they were.
            Case 1, 2, 4, 7

                gActiveCAD.SetLayer(-1, 0)
                gActiveCAD.SetColor(-1, colUFront)

                'Draw Hemline CfHem to FCenterHem
                HemWidth = udtSetting.HemWidth
            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2

                        gActiveCAD.SetLayer(-1, 0)
                        gActiveCAD.SetColor(-1, colUFront)

                        'Draw Hemline CfHem to FCenterHem
                        HemWidth = udtSetting.SeamAll
                    Case 5

                        gActiveCAD.SetLayer(-1, 8)
                        gActiveCAD.SetColor(-1, colLFront)

                        'Draw Hemline CfHem to FCenterHem
                        HemWidth = udtSetting.HemWidth
                End Select
        End Select
        'Draw Hemline CfHem to FCenterHem
        dpP0.X = FCenterHem.X - udtSetting.SeamAll
        dpP0.Y = FCenterHem.Y
        dpP1.X = FCenterHem.X - udtSetting.SeamAll
        dpP1.Y = FCenterHem.Y - HemWidth
        ' This is a vertical tick of length HemWidth at the centre hem edge, set one seam
        ' allowance inward.
        DrawHemlineSeam(dpP0, dpP1)

        'Bottom/HemPoint at CfHem to midCrotch (horizontal line)
        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y - HemWidth
        dpP1.X = FCenterHem.X - udtSetting.SeamAll
        dpP1.Y = CfHem.Y - HemWidth
        DrawHemlineSeam(dpP0, dpP1)

        ' The seam-line parts below go on the paired seam layer: 2 for 0, and 10 for 8.
        Select Case giGarmentType
            Case 1, 2, 4, 7

                gActiveCAD.SetLayer(-1, 2)
                gActiveCAD.SetColor(-1, colUSFront)

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2

                        gActiveCAD.SetLayer(-1, 2)
                        gActiveCAD.SetColor(-1, colUSFront)

                    Case 5

                        gActiveCAD.SetLayer(-1, 10)
                        gActiveCAD.SetColor(-1, colLSFront)

                End Select
        End Select
        'Draw Seam Line at Center back of pattern
        If udtSetting.CfExtension > 0.0# Then
            'Calculate Curve relationship
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y - HemWidth
            dpP1.X = FCenterHem.X - 0.25
            dpP1.Y = FCenterHem.Y - HemWidth
            dpP2.X = FSideHem.X
            dpP2.Y = FSideHem.Y - HemWidth
            Call DrawHemlineCurveSeam(dpP2, dpP1, dpP0)

            'Draw Seam Line at Center back of pattern
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            'Draw Seam Line at Side Extension of pattern
            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y - HemWidth
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            'Center Hem Mark
            dpP0.X = FCenterHem.X
            dpP0.Y = FCenterHem.Y - HemWidth
            dpP1.X = FCenterHem.X + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            'Draw Seam Line at Center facing of pattern
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        Else
            'Draw Seam Line at Center back of pattern
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            'Draw Seam Line at Center back of pattern
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FSideHem.Y - HemWidth
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            'Draw Seam Line at Side Extension of pattern
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            'Draw Seam Line at Side of pattern
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y - HemWidth
            dpP1.X = FSideHem.X
            dpP1.Y = FSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    Friend Sub DrawStraightPrincessBackHemline(ByRef CbHem As Point2d, ByRef BSideHem As Point2d, ByRef BCenterHem As Point2d)
        '
        Dim HemWidth As Double
        'type to set which layer and color
        Select Case giGarmentType
            Case 1, 2, 4, 7

                gActiveCAD.SetLayer(-1, 1)
                gActiveCAD.SetColor(-1, colUBack)

                'Draw Hemline CfHem to FCenterHem
                HemWidth = udtSetting.HemWidth

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2

                        gActiveCAD.SetLayer(-1, 1)
                        gActiveCAD.SetColor(-1, colUBack)

                        'Draw Hemline CfHem to FCenterHem
                        HemWidth = udtSetting.SeamAll

                    Case 5

                        gActiveCAD.SetLayer(-1, 9)
                        gActiveCAD.SetColor(-1, colLBack)
                        'Draw Hemline CfHem to FCenterHem
                        HemWidth = udtSetting.HemWidth

                End Select
        End Select
        '****************************************
        '*              Add Seamline/Hemline    *
        '****************************************

        'Draw Hemline CfHem to FCenterHem
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y - HemWidth
        dpP1.X = BCenterHem.X + udtSetting.SeamAll
        dpP1.Y = CbHem.Y - HemWidth
        DrawHemlineSeam(dpP0, dpP1)

        'Draw Hemline FCenterHemNP to CfHem1
        dpP0.X = BCenterHem.X + udtSetting.SeamAll
        dpP0.Y = BCenterHem.Y
        dpP1.X = BCenterHem.X + udtSetting.SeamAll
        dpP1.Y = BCenterHem.Y - HemWidth
        DrawHemlineSeam(dpP0, dpP1)

        ' Like the first switch, this one depends on garment type and flag.
        Select Case giGarmentType
            Case 1, 2, 4, 7

                gActiveCAD.SetLayer(-1, 3)
                gActiveCAD.SetColor(-1, colUSBack)

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2

                        gActiveCAD.SetLayer(-1, 3)
                        gActiveCAD.SetColor(-1, colUSBack)

                    Case 5

                        gActiveCAD.SetLayer(-1, 11)
                        gActiveCAD.SetColor(-1, colLSBack)

                End Select
        End Select
        '****************************************
        '*              Add Seamline/Hemline    *
        '****************************************
        If udtSetting.CbExtension > 0.0# Then
            'Calculate Curve relationship
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y - HemWidth
            dpP1.X = BCenterHem.X + 0.25
            dpP1.Y = BCenterHem.Y - HemWidth
            dpP2.X = BSideHem.X
            dpP2.Y = BSideHem.Y - HemWidth
            DrawHemlineCurveSeam(dpP2, dpP1, dpP0)

            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y - HemWidth
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            'Back
            dpP0.X = BCenterHem.X
            dpP0.Y = BCenterHem.Y - HemWidth
            dpP1.X = BCenterHem.X - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

        Else
            'Center Back Seam Sew
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BCenterHem.X - udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y - HemWidth
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemWidth
            DrawHemlineSeam(dpP0, dpP1)

        End If
    End Sub

End Module
