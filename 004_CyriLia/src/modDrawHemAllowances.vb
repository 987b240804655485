' Draws the hem-allowance outlines for front and back pattern pieces. Each routine takes finished
' hem points, calls GetHemAllowance, chooses a section layer with GetLayer, and emits short
' segments through DrawHemlineSeam, DrawHemlineSeamCurve and DrawHemline. The straight variants
' build axis-aligned lines by moving a hem Y down by HemAllowance and a hem X by
' udtSetting.SeamAll. The flared, gored and sheath variants place offset points with Locate,
' LinePt and LocatePtArc. All routines share the module-level scratch points and the allowance and
' layer fields, so each refreshes HemAllowance first and resets the scratch points before every
' draw. Front pieces are anchored at X 0 or gdpCfHem.X and back pieces at -gdBodyWidth, and each
' back routine mirrors its front routine's offset and angle signs.
Option Strict Off
Option Explicit On


Module modDrawHemAllowances

    ''' <summary>
    ''' Scratch endpoints reused by every routine; each pair is assigned just before the draw call
    ''' that consumes it, so nothing in them has to survive from one call to the next.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Shared intermediate points for the gored routines: P0 is the center allowance corner, and
    ''' Int1 and Int2 are side corners whose Y is forced onto the center corner's row.
    ''' </summary>
    Dim P0, P1, P2, P3, Int1, Int2 As modStructures.Point2d

    ''' <summary>
    ''' HemAllowance is refreshed through GetHemAllowance at the top of each routine and then
    ''' subtracted from hem Y values; e.g. a hem at Y 30 with an allowance of 1.5 gets its allowance
    ''' line at Y 28.5.
    ''' </summary>
    Dim HemAllowance As Double = 0.0#, dAngle As Double = 0.0#
    ''' <summary>
    ''' Each group of draw calls is preceded by a GetLayer call that passes these two fields
    ''' together with a section constant.
    ''' </summary>
    Dim iLayerNum As Integer = -1
    Dim colLayerColor As System.Drawing.Color


    ''' <summary>
    ''' Draws the allowance corners of a flared gored front. It draws a center block on
    ''' eFrontSection and, when there is no center-front extension, a side-front block on
    ''' eFrontFourthSection. Each seam is offset by SeamAll with Locate followed by LinePt, and
    ''' Locate with -HemAllowance gives the allowance end. The side corners reuse HemInt.Y, so the
    ''' allowance edge is a single horizontal row.
    ''' </summary>
    Friend Sub DrawFlaredGoredFrontHemline(ByRef CfHem As modStructures.Point2d, ByRef CenterHip As modStructures.Point2d, ByRef SideFrontHip As modStructures.Point2d, ByRef SideHip As modStructures.Point2d, ByRef CenterHem As modStructures.Point2d, ByRef SideFrontHem As modStructures.Point2d,
                                          ByRef SideHem As modStructures.Point2d, ByRef FinLength As Double)
        Dim cHem, sFHem, HemInt As modStructures.Point2d

        cHem = Nothing
        sFHem = Nothing
        HemInt = Nothing

        ' Must run before any use of HemAllowance below, because the field is shared with the
        ' other routines.
        GetHemAllowance(HemAllowance)

        'CENTER FRONT HEMLINE
        GetLayer(iLayerNum, colLayerColor, eFrontSection)
        'EXECUTE IF LAST CENTER FRONT GORE HEM ANGLE
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, cHem)
        ' cHem is set SeamAll along the hem-to-hip line and turned with +gdRAngle about CenterHem;
        ' sFHem is built the same way from the hip with -gdRAngle, giving two points on the offset
        ' seamline.
        LinePt(CenterHem, cHem, udtSetting.SeamAll, gdRAngle, cHem)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, sFHem)
        LinePt(CenterHip, sFHem, udtSetting.SeamAll, -(gdRAngle), sFHem)
        ' HemInt is located on the offset seamline using the negated allowance; only its X is
        ' kept, because its Y is replaced by P0.Y below.
        Locate(cHem, sFHem, -HemAllowance, HemInt)
        ' For two-gore maternity styles the center-front allowance follows a seam from dpP1 toward
        ' dpP0; every other case drops straight down from CfHem by HemAllowance.
        Select Case giGarmentType
            Case eGarmentType.TopMaternity, eGarmentType.Maternity
                If udtStyle.NumGores = 2 Then
                    'Derive CF Seam Intersect with Hemline
                    dpP0.X = 0
                    ' dpP0 sits at X 0 with a Y 10 greater than the hem. For example, CfHem (1,
                    ' 30) with SeamAll 0.5 gives dpP1 (1.5, 30) and dpP0 (0, 40).
                    dpP0.Y = CfHem.Y + 10
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y
                    Locate(dpP1, dpP0, -HemAllowance, P0)
                    Select Case udtStyle.SkirtWrapShape 'Case 1
                        Case 1 'Draw HemlineSeam
                            DrawHemlineSeam(dpP1, P0)
                    End Select
                Else
                    ' e.g. CfHem (2, 30) and an allowance of 1.5 give P0 (2, 28.5).
                    P0.X = CfHem.X
                    P0.Y = CfHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CfHem.X
                P0.Y = CfHem.Y - HemAllowance
        End Select
        ' Puts HemInt on P0's row so that both center segments below meet on one horizontal
        ' allowance edge.
        HemInt.Y = P0.Y
        ' Only wrap shape 1 draws the center lines. For other shapes HemInt is still needed,
        ' because Int1 and Int2 take its Y.
        Select Case udtStyle.SkirtWrapShape 'Case 1
            Case 1 'Draw HemlineSeam
                DrawHemlineSeam(cHem, HemInt)
        End Select
        Select Case udtStyle.SkirtWrapShape 'Case 1
            Case 1 'Draw HemlineSeam
                DrawHemlineSeam(P0, HemInt)
        End Select

        'SIDE FRONT HEMLINE
        'DART Hemline and seamline SIDE FRONT
        'Seam
        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        ' The side-front block runs only without a center-front extension. It reuses cHem and
        ' sFHem as scratch, which overwrites the center values.
        If udtSetting.CfExtension = 0 Then

            Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, cHem)
            ' The angle signs here are the opposite of the center block's: -gdRAngle at the hem
            ' end and +gdRAngle at the hip end.
            LinePt(SideFrontHem, cHem, udtSetting.SeamAll, -(gdRAngle), cHem)
            Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, sFHem)
            LinePt(SideFrontHip, sFHem, udtSetting.SeamAll, gdRAngle, sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int1)
            ' Aligning to HemInt.Y keeps this corner on the same row as the center allowance edge,
            ' even when the seam slants.
            Int1.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int1)
            'Hemline
            Locate(SideHem, SideHip, udtSetting.SeamAll, cHem)
            ' The side seam reverses the angle signs again, relative to the side-front seam.
            LinePt(SideHem, cHem, udtSetting.SeamAll, gdRAngle, cHem)
            Locate(SideHip, SideHem, udtSetting.SeamAll, sFHem)
            LinePt(SideHip, sFHem, udtSetting.SeamAll, -(gdRAngle), sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int2)
            Int2.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int2)

            ' Joins the two side corners, which closes the allowance edge between the side-front
            ' seam and the side seam.
            DrawHemlineSeam(Int1, Int2)
        End If

    End Sub

    ''' <summary>
    ''' Draws straight princess back allowances. A center block on eBackSection is chosen by garment
    ''' type and length, then a side-back block on eBackFifthSection is drawn when CbExtension is
    ''' zero. Vertical seam lines run from a hem Y to that Y minus HemAllowance, offset by SeamAll
    ''' in X. A horizontal line at the allowance row joins them.
    ''' </summary>
    Friend Sub DrawStraightPrincessBackHemline(ByVal CbHem As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d, ByVal BCenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eBackSection)
        'Draw Center Back Seamline
        Select Case giGarmentType
            Case eGarmentType.Maternity, eGarmentType.TopMaternity

                ' The vertical seam line is skipped for box-pleat styles and for the Side Placket
                ' style; most vertical lines below use the same test.
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll
                    dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll
                    dpP1.Y = BCenterHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If
                'Draw Hemline Seam
                dpP0.X = BCenterHem.X + udtSetting.SeamAll
                ' In the maternity branch the hem row comes from BSideHem.Y, while the other
                ' branches take it from CbHem.Y.
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = CbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

            Case eGarmentType.Trouser, eGarmentType.Shorts
                Select Case udtStyle.ULength
                    ' Knee and below-knee lengths keep the box-pleat and Side Placket test; other
                    ' lengths draw the center back seam line without it.
                    Case eLength.Knee, eLength.BelowKnee
                        If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = BCenterHem.X + udtSetting.SeamAll
                            dpP0.Y = BCenterHem.Y
                            dpP1.X = BCenterHem.X + udtSetting.SeamAll
                            dpP1.Y = BCenterHem.Y - HemAllowance

                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        'Draw Hemline Seam
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    Case Else
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = BCenterHem.Y
                        dpP1.X = BCenterHem.X + udtSetting.SeamAll
                        dpP1.Y = BCenterHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                        'Draw Hemline Seam
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            ' Other garment types draw the horizontal line first, from CbHem.X to the seam-offset
            ' center, and then the guarded vertical line.
            Case Else
                'Draw Hemline Seam
                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = BCenterHem.X + udtSetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

                'draw center back seam
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll
                    dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll
                    dpP1.Y = BCenterHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select


        'draw side back seam
        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        ' Side-back lines are drawn only without a center-back extension: a vertical at
        ' BCenterHem.X - SeamAll, a horizontal at BSideHem.Y - HemAllowance, and a vertical at
        ' BSideHem.X + SeamAll. For example, BCenterHem.X -8, BSideHem.X -15 and SeamAll 0.5 give
        ' verticals at X -8.5 and -14.5.
        If udtSetting.CbExtension = 0 Then
            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = BCenterHem.X - udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BCenterHem.X - udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
            'draw hem seam
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y - HemAllowance
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = BSideHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BSideHem.X + udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Front counterpart of the straight princess back routine with the X offsets mirrored. The
    ''' center panel's vertical sits at FCenterHem.X - SeamAll on eFrontSection, and the side-front
    ''' panel's vertical sits at FCenterHem.X + SeamAll on eFrontFourthSection.
    ''' </summary>
    Friend Sub DrawStraightPrincessFrontHemline(ByVal CfHem As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d, ByVal FCenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eFrontSection)
        ' Center panel lines are drawn only for non-angled hems whose wrap shape text is Straight;
        ' any other text draws nothing in this block.
        If udtStyle.HemShape <> eHemShape.Angled Then
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"

                    'draw center front hem
                    If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                        dpP0.X = FCenterHem.X - udtSetting.SeamAll
                        dpP0.Y = FCenterHem.Y
                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                        dpP1.Y = FCenterHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                    dpP0.X = CfHem.X
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = FCenterHem.X - udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        ' The side-front block requires both CfExtension and TummyAdj to be zero.
        If udtSetting.CfExtension = 0 And udtSetting.TummyAdj = 0 Then
            'draw center front seam
            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FCenterHem.X + udtSetting.SeamAll
                dpP0.Y = FCenterHem.Y
                dpP1.X = FCenterHem.X + udtSetting.SeamAll
                dpP1.Y = FCenterHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
            'draw hem seam
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            ' The hem row comes from FSideHem.Y, and the line spans between the two seam offsets.
            dpP0.Y = FSideHem.Y - HemAllowance
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            'draw side front seam
            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the side-seam allowance of a sheath or flared front. A 3-unit horizontal reference
    ''' segment at Y = FinLength - CfExtension is passed to LocatePtArc, which places FBSideHemInt
    ''' from FSideHem. The side seam is then offset by SeamAll, and a curve plus a hem line join the
    ''' allowance points. The segment runs toward negative X for the dart side and the Stepped Inset
    ''' Panel style, and toward positive X for the opposed side, with the angle signs swapped.
    ''' </summary>
    Friend Sub DrawSheathFlaredFrontHemline(ByVal FArmDepth As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d, ByVal FinLength As Double)

        Dim FBSideHemInt As modStructures.Point2d = Nothing
        Dim FBArmDepthInt As modStructures.Point2d = Nothing
        Dim FHemPtInt As modStructures.Point2d = Nothing
        GetHemAllowance(HemAllowance)

        Select Case udtStyleText.UStyle
            Case Is = "Stepped Inset Panel"
                dpP0.X = gdpCfHem.X
                ' e.g. FinLength 40 and CfExtension 0 put the reference line at Y 40, and its
                ' allowance copy below at 40 - HemAllowance.
                dpP0.Y = FinLength - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - udtSetting.CfExtension

                LocatePtArc(FSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                ' Turns FBSideHemInt with -gdRAngle about FSideHem at the HemAllowance distance;
                ' the opposed case uses +gdRAngle.
                LinePt(FSideHem, FBSideHemInt, HemAllowance, -(gdRAngle), FBSideHemInt)
                Locate(FArmDepth, FSideHem, udtSetting.SeamAll, FBArmDepthInt)
                Locate(FSideHem, FArmDepth, udtSetting.SeamAll, FHemPtInt)
                ' FArmDepth, and FSideHem on the next line, are passed in the last argument, the
                ' slot that receives the result in the other LinePt calls. Later steps therefore
                ' work from these offset points.
                LinePt(FArmDepth, FBArmDepthInt, udtSetting.SeamAll, -(gdRAngle), FArmDepth)
                LinePt(FSideHem, FHemPtInt, udtSetting.SeamAll, gdRAngle, FSideHem)
                ' Reuses FBArmDepthInt for the allowance end of the offset side seam; its earlier
                ' Locate value has already been used by the line above.
                Locate(FSideHem, FArmDepth, -HemAllowance, FBArmDepthInt)
                DrawHemlineSeam(FSideHem, FBArmDepthInt)

                dpP0.X = gdpCfHem.X
                dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension

                ' The curve through the lowered reference segment ends at FBSideHemInt, and
                ' DrawHemline then closes it to the side seam's allowance point.
                DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                DrawHemline(FBSideHemInt, FBArmDepthInt)
            Case Else
                Select Case giFBodySide
                    ' The dart side follows the inset-panel steps but anchors the reference
                    ' segment at X 0.
                    Case 0 'dart

                        dpP0.X = 0
                        dpP0.Y = FinLength - udtSetting.CfExtension
                        dpP1.X = -3
                        dpP1.Y = FinLength - udtSetting.CfExtension

                        LocatePtArc(FSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                        LinePt(FSideHem, FBSideHemInt, HemAllowance, -(gdRAngle), FBSideHemInt)
                        Locate(FArmDepth, FSideHem, udtSetting.SeamAll, FBArmDepthInt)
                        Locate(FSideHem, FArmDepth, udtSetting.SeamAll, FHemPtInt)
                        LinePt(FArmDepth, FBArmDepthInt, udtSetting.SeamAll, -(gdRAngle), FArmDepth)
                        LinePt(FSideHem, FHemPtInt, udtSetting.SeamAll, gdRAngle, FSideHem)
                        Locate(FSideHem, FArmDepth, -HemAllowance, FBArmDepthInt)
                        DrawHemlineSeam(FSideHem, FBArmDepthInt)

                        dpP0.X = 0
                        dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                        dpP1.X = -3
                        dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension

                        ' The dart case ends the curve at FBArmDepthInt and draws no separate
                        ' DrawHemline, unlike the opposed and inset-panel cases.
                        DrawHemlineSeamCurve(dpP0, dpP1, FBArmDepthInt)

                    ' The opposed side flips the reference segment to +3 and reverses every angle
                    ' sign.
                    Case 1 'opposed

                        dpP0.X = 0
                        dpP0.Y = FinLength - udtSetting.CfExtension
                        dpP1.X = 3
                        dpP1.Y = FinLength - udtSetting.CfExtension

                        LocatePtArc(FSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                        LinePt(FSideHem, FBSideHemInt, HemAllowance, gdRAngle, FBSideHemInt)
                        Locate(FArmDepth, FSideHem, udtSetting.SeamAll, FBArmDepthInt)
                        Locate(FSideHem, FArmDepth, udtSetting.SeamAll, FHemPtInt)
                        LinePt(FArmDepth, FBArmDepthInt, udtSetting.SeamAll, gdRAngle, FArmDepth)
                        LinePt(FSideHem, FHemPtInt, udtSetting.SeamAll, -(gdRAngle), FSideHem)
                        Locate(FSideHem, FArmDepth, -HemAllowance, FBArmDepthInt)
                        DrawHemlineSeam(FSideHem, FBArmDepthInt)

                        dpP0.X = 0
                        dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                        dpP1.X = 3
                        dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension

                        DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                        DrawHemline(FBSideHemInt, FBArmDepthInt)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back mirror of the flared gored front routine: a center block on eBackSection and, when
    ''' CbExtension is zero, a side-back block on eBackFifthSection, with every LinePt angle sign
    ''' reversed. Unlike the front, the center lines are drawn for every wrap shape.
    ''' </summary>
    Friend Sub DrawFlaredGoredBackHemline(ByRef CbHem As modStructures.Point2d, ByRef CenterHip As modStructures.Point2d, ByRef SideBackHip As modStructures.Point2d, ByRef SideHip As modStructures.Point2d, ByRef CenterHem As modStructures.Point2d,
                                          ByRef SideBackHem As modStructures.Point2d, ByRef SideHem As modStructures.Point2d, ByRef FinLength As Double)

        Dim cHem, sFHem, HemInt As modStructures.Point2d

        cHem = Nothing
        sFHem = Nothing
        HemInt = Nothing

        GetHemAllowance(HemAllowance)

        'CENTER BACK HEMLINE
        GetLayer(iLayerNum, colLayerColor, eBackSection)

        'USE IF LAST CENTER BACK GORE HEM ANGLE
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, cHem)
        LinePt(CenterHem, cHem, udtSetting.SeamAll, -(gdRAngle), cHem)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, sFHem)
        LinePt(CenterHip, sFHem, udtSetting.SeamAll, gdRAngle, sFHem)
        Locate(cHem, sFHem, -HemAllowance, HemInt)

        Select Case giGarmentType
            Case eGarmentType.TopMaternity
                ' Only TopMaternity with two or four gores slants the center-back allowance,
                ' toward a point at X -gdBodyWidth whose Y is 10 greater than CbHem's. The front
                ' routine also admits Maternity, but here all other cases use the straight drop.
                If udtStyle.NumGores = 2 Or udtStyle.NumGores = 4 Then
                    'Derive CB Seam Intersect with Hemline
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CbHem.Y + 10
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y
                    Locate(dpP1, dpP0, -HemAllowance, P0)
                    DrawHemlineSeam(dpP1, P0)
                Else
                    P0.X = CbHem.X
                    P0.Y = CbHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CbHem.X
                P0.Y = CbHem.Y - HemAllowance
        End Select
        ' Shares P0's row, just as the front routine does, so the center segments meet on one
        ' horizontal edge.
        HemInt.Y = P0.Y
        DrawHemlineSeam(cHem, HemInt)
        DrawHemlineSeam(P0, HemInt)

        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        'DART Hemline and seamline SIDE BACK
        If udtSetting.CbExtension = 0 Then
            Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, cHem)
            LinePt(SideBackHem, cHem, udtSetting.SeamAll, gdRAngle, cHem)
            Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, sFHem)
            LinePt(SideBackHip, sFHem, udtSetting.SeamAll, -(gdRAngle), sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int1)
            ' Keeps the side-back corner on the center allowance row.
            Int1.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int1)
            'Hemline
            Locate(SideHem, SideHip, udtSetting.SeamAll, cHem)
            LinePt(SideHem, cHem, udtSetting.SeamAll, -(gdRAngle), cHem)
            Locate(SideHip, SideHem, udtSetting.SeamAll, sFHem)
            LinePt(SideHip, sFHem, udtSetting.SeamAll, gdRAngle, sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int2)
            Int2.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int2)
            DrawHemlineSeam(Int1, Int2)
        End If

    End Sub

    ''' <summary>
    ''' Draws the straight front allowance next to FSideHem and runs the horizontal line to
    ''' gdpCfHem.X. The dart side offsets X by -SeamAll and the opposed side by +SeamAll. The
    ''' exception is Stepped Inset Panel on the opposed side, which uses -SeamAll and draws its
    ''' vertical without the pleat or placket test. A giFBodySide other than 0 or 1 draws nothing.
    ''' </summary>
    Friend Sub DrawStraightFrontHemline(ByVal FSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        Select Case giFBodySide
            Case 0 'dart
                'center front hem
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = FSideHem.X - udtSetting.SeamAll
                    dpP0.Y = FSideHem.Y
                    dpP1.X = FSideHem.X - udtSetting.SeamAll
                    dpP1.Y = FSideHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'side front hem
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                ' e.g. FSideHem (10, 30), SeamAll 0.5 and an allowance of 1.5 give a vertical from
                ' (9.5, 30) to (9.5, 28.5), then a line across to gdpCfHem.X at Y 28.5.
                dpP0.Y = FSideHem.Y - HemAllowance
                dpP1.X = gdpCfHem.X
                dpP1.Y = FSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Stepped Inset Panel"
                        'center front hem
                        dpP0.X = FSideHem.X - udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y
                        dpP1.X = FSideHem.X - udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = FSideHem.X - udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y - HemAllowance
                        dpP1.X = gdpCfHem.X
                        dpP1.Y = FSideHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    Case Else
                        If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = FSideHem.X + udtSetting.SeamAll
                            dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X + udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - HemAllowance

                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        dpP0.X = FSideHem.X + udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y - HemAllowance
                        dpP1.X = gdpCfHem.X
                        dpP1.Y = FSideHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back mirror of the sheath flared front routine, with the reference segment at X -gdBodyWidth
    ''' and Y FinLength - CbExtension. On the dart side the segment extends 3 toward zero, and on
    ''' the opposed side 3 away from it. Both cases draw the curve to FBSideHemInt and then
    ''' DrawHemline.
    ''' </summary>
    Friend Sub DrawSheathFlaredBackHemline(ByVal BArmDepth As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d, ByVal FinLength As Double)

        Dim FBSideHemInt As modStructures.Point2d = Nothing
        Dim FBArmDepthInt As modStructures.Point2d = Nothing
        Dim FHemPtInt As modStructures.Point2d = Nothing
        GetHemAllowance(HemAllowance)

        Select Case giBBodySide
            Case 0 'dart

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - udtSetting.CbExtension
                ' e.g. a gdBodyWidth of 20 gives a reference segment from X -20 to -17.
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - udtSetting.CbExtension

                LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                LinePt(BSideHem, FBSideHemInt, HemAllowance, gdRAngle, FBSideHemInt)
                Locate(BArmDepth, BSideHem, udtSetting.SeamAll, FBArmDepthInt)
                Locate(BSideHem, BArmDepth, udtSetting.SeamAll, FHemPtInt)
                LinePt(BArmDepth, FBArmDepthInt, udtSetting.SeamAll, gdRAngle, BArmDepth)
                LinePt(BSideHem, FHemPtInt, udtSetting.SeamAll, -(gdRAngle), BSideHem)
                Locate(BSideHem, BArmDepth, -HemAllowance, FBArmDepthInt)
                DrawHemlineSeam(BSideHem, FBArmDepthInt)

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension

                DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                DrawHemline(FBSideHemInt, FBArmDepthInt)
            Case 1 'opposed

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - udtSetting.CbExtension
                ' e.g. a gdBodyWidth of 20 gives a reference segment from X -20 to -23.
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - udtSetting.CbExtension

                LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                LinePt(BSideHem, FBSideHemInt, HemAllowance, -(gdRAngle), FBSideHemInt)
                Locate(BArmDepth, BSideHem, udtSetting.SeamAll, FBArmDepthInt)
                Locate(BSideHem, BArmDepth, udtSetting.SeamAll, FHemPtInt)
                LinePt(BArmDepth, FBArmDepthInt, udtSetting.SeamAll, -(gdRAngle), BArmDepth)
                LinePt(BSideHem, FHemPtInt, udtSetting.SeamAll, gdRAngle, BSideHem)
                Locate(BSideHem, BArmDepth, -HemAllowance, FBArmDepthInt)
                DrawHemlineSeam(BSideHem, FBArmDepthInt)

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension

                DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                DrawHemline(FBSideHemInt, FBArmDepthInt)
        End Select

    End Sub

    ''' <summary>
    ''' Straight back counterpart of DrawStraightFrontHemline, using +SeamAll on the dart side and
    ''' -SeamAll on the opposed side, and ending the horizontal at gdpCbHem.X.
    ''' </summary>
    Friend Sub DrawStraightBackHemline(ByVal BSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        ' A zero gdpCbHem.X is replaced by -gdBodyWidth. This writes the shared global, so later
        ' code also sees the changed value.
        If gdpCbHem.X = 0 Then
            gdpCbHem.X = -gdBodyWidth
        End If
        Select Case giBBodySide
            Case 0 'dart
                'center back hem
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'side back hem
                dpP0.X = BSideHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = gdpCbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            Case 1
                'center back hem
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BSideHem.X - udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X - udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'side back hem
                dpP0.X = BSideHem.X - udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = gdpCbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
        End Select


    End Sub

End Module
