' Drafts the side seam, hemline and related markings of sheath skirt pieces in the active CAD
' drawing: a straight back, a flared front and a flared back. Each routine first sets the layer
' and colour. It then passes the shared points CbHem or CfHem, the side-hip point and the side-hem
' point to a hemline routine, before any seam that reads them is drawn. Next it draws waist-to-hip
' and hip-to-hem segments, shaped by waist fit or flare depth and mirrored by the body-side flag.
' It reuses the scratch points dpP0 and dpP1 as arc bulge points. Kaftan styles stop after saving
' the side hem in a global point; all other styles go on to hem shaping, trains, hem allowance and
' kick pleats.
Partial Module modSheathSkirts
#Region "Variable Declarations"

#End Region
#Region "Straight Skirt Back"
    ''' <summary>
    ''' Draws the straight sheath skirt back, from waist to hem, then its hem shape and an optional
    ''' kick pleat. BSideHip, CbHem and BSideHem are not declared here; they are read and changed in
    ''' place, so later code sees the adjusted hip and hem points.
    ''' </summary>
    Friend Sub SheathStraightSkirtBack(ByVal BSideWaist As Point2d, ByVal BHip As Double, ByVal iLayerNum As Integer,
                                       ByVal colLayerColor As Color)
        ' Side placket styles go to their own routine on fixed layer 104 in colUBack, so the layer
        ' and colour arguments are ignored for them.
        If udtStyleText.UStyle = "Side Placket" Then
            SheathStraightSkirtBackForSidePlacket(BSideWaist, BHip, 104, colUBack)
            Exit Sub
        End If

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        ' A loose waist squares the seam down. When ULength is 3 on a dress, both the waist X and
        ' the hip X move to the shared side-waist X. For any other length, the hip X moves under
        ' the given waist X. Other garment types with ULength 3 keep both points unchanged.
        If udtStyle.WaistFit = Waist.Loose Then
            If udtStyle.ULength = 3 Then
                Select Case giGarmentType
                    Case GType.Dress
                        BSideWaist.X = gdpBSideWaist.X
                        BSideHip.X = gdpBSideWaist.X
                    Case Else
                End Select
            Else
                BSideHip.X = BSideWaist.X
            End If
        End If

        ' Bodysuits get waist and hip reference lines drawn from x = -gdBodyWidth to the side
        ' points. gsPieceName is set before each call to label the line.
        If giGarmentType = GType.Bodysuit Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            gsPieceName = "Waist Line"
            DrawSloperMarkings(dpP0, BSideWaist, dpP0.X + 2)

            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideHip.Y
            gsPieceName = "Hip Line"
            DrawSloperMarkings(dpP0, BSideHip, dpP0.X + 2)
        End If

        ' Fills CbHem and BSideHem. For dresses, only component flags 1 to 3 and 5 compute a hem;
        ' any other flag leaves the hem points as they already were. Hem shape 8 uses the
        ' fish-tail hem instead of the standard hemline.
        Select Case giGarmentType
            Case GType.Dress
                Select Case giComponentFlag
                    Case 1 To 3
                        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                    Case 5
                        Select Case udtStyle.HemShape
                            Case 8
                                GetBackFishTailHem(CbHem, BSideHem)
                            Case Else
                                CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                        End Select
                    Case Else
                End Select
            Case Else
                Select Case udtStyle.HemShape
                    Case 8
                        GetBackFishTailHem(CbHem, BSideHem)
                    Case Else
                        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                End Select
        End Select


        ' Y runs negative below the waist, so these tests place the hem relative to the back dart
        ' end and the hip line. A hem at or above -LBDartLength, or between there and the hip,
        ' gets one waist-to-hem segment. A hem exactly at hip depth is snapped onto the hip line.
        ' A lower hem gets two segments through BSideHip. This test runs first, so it also catches
        ' hip-level hems whenever LBDartLength is at least HipDepth.
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            ' Fitted and semi-fitted waists recompute the side hem point for the short seam before
            ' it is drawn.
            If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If

            ' Sides 0 and 1 mirror each other. A straight line is drawn when the hem lies toward
            ' lower X than the waist on side 0 (higher X on side 1), or within 0.1 of it.
            ' Otherwise an arc bulges through a point 0.25 above the hem. Example on side 0 with
            ' waist X 9: a hem X of 9.05 gives a line, while a hem X of 10 gives an arc through
            ' (10, hem Y + 0.25). Equal Y values skip the segment, and other body-side values draw
            ' nothing.
            If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                Select Case giBBodySide
                    Case 0
                        If BSideWaist.X > BSideHem.X Then
                            If BSideWaist.Y <> BSideHem.Y Then
                                AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                If BSideWaist.Y <> BSideHem.Y Then
                                    AddLineBP(BSideWaist, BSideHem)
                                End If
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Case 1
                        If BSideWaist.X < BSideHem.X Then
                            If BSideWaist.Y <> BSideHem.Y Then
                                AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                If BSideWaist.Y <> BSideHem.Y Then
                                    AddLineBP(BSideWaist, BSideHem)
                                End If
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                End Select

            Else
                ' A loose waist always gets a straight waist-to-hem line, skipped when both ends
                ' share the same Y.
                If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            BSideHem.Y = BSideHip.Y

            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                        If BSideWaist.X > BSideHem.X Then
                            If BSideWaist.Y <> BSideHem.Y Then
                                AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                If BSideWaist.Y <> BSideHem.Y Then
                                    AddLineBP(BSideWaist, BSideHem)
                                End If
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                        If BSideWaist.X < BSideHem.X Then
                            If BSideWaist.Y <> BSideHem.Y Then
                                AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                If BSideWaist.Y <> BSideHem.Y Then
                                    AddLineBP(BSideWaist, BSideHem)
                                End If
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If

            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                        If BSideWaist.X > BSideHem.X Then
                            If BSideWaist.Y <> BSideHem.Y Then
                                AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                If BSideWaist.Y <> BSideHem.Y Then
                                    AddLineBP(BSideWaist, BSideHem)
                                End If
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = Waist.Fitted Or udtStyle.WaistFit = Waist.Semi Then
                        If BSideWaist.X < BSideHem.X Then
                            If BSideWaist.Y <> BSideHem.Y Then
                                AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                If BSideWaist.Y <> BSideHem.Y Then
                                    AddLineBP(BSideWaist, BSideHem)
                                End If
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        Else
            ' The hem is below the hip. The bulge point sits 0.25 above BSideHip. Fitted or semi
            ' waists curve through it unless the waist lies past it (greater X on side 0, smaller
            ' on side 1), in which case a line is drawn. Loose waists always get a line. Unlike
            ' the branches above, there is no equal-Y check.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case giBBodySide
                Case 0
                    If (udtStyle.WaistFit = Waist.Fitted) Or (udtStyle.WaistFit = Waist.Semi) Then
                        If BSideWaist.X > dpP1.X Then
                            AddLineBP(BSideWaist, BSideHip)
                        Else
                            AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If
                Case 1
                    If (udtStyle.WaistFit = Waist.Fitted) Or (udtStyle.WaistFit = Waist.Semi) Then
                        If BSideWaist.X < dpP1.X Then
                            AddLineBP(BSideWaist, BSideHip)
                        Else
                            AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If
            End Select

            ' Below the hip, the seam continues either as a box-pleat extension or as a straight
            ' hip-to-hem line.
            If udtStyle.SsBoxPleat = True Then
                DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                AddLineBP(BSideHip, BSideHem)
            End If
        End If

        ' Kaftan styles only need the side hem position, saved in gdpBSideHem for later drafting.
        ' Hem shapes, trains and kick pleats are skipped.
        Select Case udtStyleText.UStyle
            Case "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kaftan 1"
                gdpBSideHem.X = BSideHem.X
                gdpBSideHem.Y = BSideHem.Y
                Exit Sub
            Case Else
        End Select

        ' Full-length dresses always use the standard back hem shapes. Otherwise, train style 1
        ' cuts a train onto the straight back.
        Select Case giGarmentType
            Case GType.Dress
                If udtStyle.ULength = ULength.Full Then
                    SkirtBackHemShapes(CbHem, BSideHem)
                Else
                    Select Case udtStyle.TrainStyle
                        Case 1
                            CutOnTrainStraightBack(CbHem, BSideHem)
                        Case Else
                            SkirtBackHemShapes(CbHem, BSideHem)
                    End Select
                End If
            Case Else
                Select Case udtStyle.TrainStyle
                    Case 1
                        CutOnTrainStraightBack(CbHem, BSideHem)
                    Case Else
                        SkirtBackHemShapes(CbHem, BSideHem)
                End Select
        End Select

        ' The kick pleat is placed at the side hem Y. For dresses it is drawn only when the
        ' component flag is 5.
        Select Case giGarmentType
            Case GType.Dress
                If giComponentFlag = 5 Then
                    If udtStyle.BKickPleat = True Then
                        DrawBackKickPleat(BSideHem.Y)
                    End If
                End If
            Case Else
                If udtStyle.BKickPleat = True Then
                    DrawBackKickPleat(BSideHem.Y)
                End If
        End Select

    End Sub


#End Region


#Region "Flared Skirt Front"

    ''' <summary>
    ''' Draws the flared sheath front: a side seam that flares from FlareDepth below the waist, then
    ''' the front hemline, whose length goes into gdFHemline. It may also draw a centre-front
    ''' extension line and a hem allowance. FSideHem is overwritten by the flare step, so the
    ''' hemline joins CfHem to the flared side hem.
    ''' </summary>
    Friend Sub SheathFlaredSkirtFront(FSideWaist As Point2d, ByVal iLayerNum As Integer, ByVal colLayerColor As Color)

        ' Sets FExtension and BExtension; FExtension is used below for the neckline 29 line.
        GetExtensions(FExtension, BExtension)

        ' Fills CfHem, FSideHip and FSideHem before anything is drawn.
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        ' FlareDepth chooses the pivot: 0 pivots at the waist, a depth below HipDepth on the
        ' waist-to-hip curve, a depth equal to it at the hip, and a greater depth below the hip.
        ' Each case derives dAngle from HemFlare and the pivot-to-hem leg. LinePt then rewrites
        ' FSideHem from that leg length and angle, negated on body sides 0 and 2 and positive on
        ' side 1. Any other side value leaves FSideHem unmoved.
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
            End Select

            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' FMidHip is found on the waist-to-hip arc through a point 0.25 above FSideHip, at
            ' FlareDepth. The seam arc is then drawn only down to FMidHip, through a new bulge
            ' point above it.
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y + 0.25

            AddArcBP(FSideWaist, dpP1, FMidHip)

            ' The leg is first taken straight down from the pivot to hem level, so the flare angle
            ' is measured from the vertical.
            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y

            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)

            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select

            AddLineBP(FMidHip, FSideHem)
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            AddArcBP(FSideWaist, dpP1, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHem.Y

            dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)

            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, dAngle, FSideHem)
            End Select

            AddLineBP(FSideHip, FSideHem)
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            AddArcBP(FSideWaist, dpP1, FSideHip)

            ' Locate gets the depth remaining below the hip. For example, FlareDepth 11 with
            ' HipDepth 8 gives 3, placing FMidHip between hip and hem. That part is drawn straight
            ' before the flared leg.
            Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FMidHip)

            AddLineBP(FSideHip, FMidHip)

            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y

            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)

            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select

            AddLineBP(FMidHip, FSideHem)
        End If

        ' Kaftan styles store the flared side hem in gdpFSideHem and return before the hemline is
        ' drawn.
        Select Case udtStyleText.UStyle
            Case "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kaftan 1"
                gdpFSideHem.X = FSideHem.X
                gdpFSideHem.Y = FSideHem.Y
                Exit Sub
            Case Else
        End Select

        ' Train style 1 hands the hem to the train routine and returns, so the neckline 29 line
        ' and the hem allowance are not drawn.
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainFlaredFront(CfHem, FSideHip, FSideHem)
                Exit Sub
            Case Else
                ' The hemline bulge point sits 3 units from CfHem at centre-front hem level. It is
                ' on the lower-X side for dance garments and body sides 0 and 2, and on the
                ' higher-X side for side 1. gdFHemline is always the arc length plus
                ' gdFHemlineExt, even when DrawHemlineCurve draws the line.
                Select Case giGarmentType
                    Case GType.DanceArtistic
                        dpP1.X = CfHem.X - 3
                        dpP1.Y = CfHem.Y

                        AddArcBP(CfHem, dpP1, FSideHem)

                        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

                    Case Else
                        Select Case giFBodySide
                            Case 0, 2
                                dpP1.X = CfHem.X - 3
                                dpP1.Y = CfHem.Y
                                ' With a centre-front extension a plain arc is drawn; without one,
                                ' DrawHemlineCurve shapes the hem.
                                If udtSetting.CfExtension <> 0 Then
                                    AddArcBP(CfHem, dpP1, FSideHem)
                                Else
                                    DrawHemlineCurve(CfHem, dpP1, FSideHem)
                                End If

                                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

                            Case 1
                                dpP1.X = CfHem.X + 3
                                dpP1.Y = CfHem.Y

                                If udtSetting.CfExtension <> 0 Then
                                    AddArcBP(CfHem, dpP1, FSideHem)
                                Else
                                    DrawHemlineCurve(CfHem, dpP1, FSideHem)
                                End If

                                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
                        End Select
                End Select
        End Select

        ' Neckline style 29 adds a line from (FExtension, 0) down to the centre-front hem.
        If udtStyle.FNeckline = 29 Then
            dpP0.X = FExtension
            dpP0.Y = 0

            AddLineBP(dpP0, CfHem)
        End If


        'Draw Hem Allowance
        If udtSetting.SeamAll > 0 And udtSetting.CfExtension = 0 Then
            ' Drawn only when SeamAll is positive and CfExtension is zero. Dance garments also
            ' reach this step, because their case does not return.
            DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, CfHem.Y)
        End If

    End Sub

#End Region


#Region "Sheath Flared Skirt Back"
    ''' <summary>
    ''' Mirrors the flared front for the back. Here dAngle is positive on body side 0 and negated on
    ''' side 1, and only those two sides move the hem. Dance garments return right after the
    ''' hemline, which skips the hem allowance and the kick pleat. There is no GetExtensions call.
    ''' </summary>
    Friend Sub SheathFlaredSkirtBack(ByVal BSideWaist As Point2d, ByVal iLayerNum As Integer, ByVal colLayerColor As Color)

        ' Fills CbHem, BSideHip and BSideHem, which every drawing branch below reads.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        ' Uses the same four flare-depth cases as the front: pivot at the waist, on the
        ' waist-to-hip arc, at the hip, or below the hip. Each replaces BSideHem by rotating the
        ' vertical leg from the pivot.
        If udtSetting.FlareDepth = 0 Then

            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    LinePt(BSideWaist, BSideHem, LegLength, -dAngle, BSideHem)
            End Select

            If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            ' BMidHip lies FlareDepth along the waist-to-hip arc. The seam arc stops there and the
            ' flared leg starts from it.
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BMidHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y

            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)

            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select

            AddLineBP(BMidHip, BSideHem)
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25

            AddArcBP(BSideWaist, dpP1, BSideHip)

            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y

            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)

            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    LinePt(BSideHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select

            AddLineBP(BSideHip, BSideHem)
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25

            AddArcBP(BSideWaist, dpP1, BSideHip)

            ' The depth below the hip, FlareDepth minus HipDepth, sets where BMidHip sits on the
            ' straight hip-to-hem line.
            Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BMidHip)

            AddLineBP(BSideHip, BMidHip)

            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y

            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)

            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select

            AddLineBP(BMidHip, BSideHem)
        End If

        ' Kaftan styles keep only the side hem, in gdpBSideHem, and return before the hemline, hem
        ' allowance and kick pleat.
        Select Case udtStyleText.UStyle
            Case "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kaftan 1"
                gdpBSideHem.X = BSideHem.X
                gdpBSideHem.Y = BSideHem.Y
                Exit Sub
            Case Else
        End Select

        ' Train style 1 hands the hem to the back train routine and returns, so the hem allowance
        ' and kick pleat are not drawn.
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainFlaredBack(CbHem, BSideHip, BSideHem)
                Exit Sub
            Case Else
                Select Case giGarmentType
                    ' Dance garments bulge the hem 3 to the higher-X side and return once
                    ' gdBHemline is set.
                    Case GType.DanceArtistic
                        dpP1.X = CbHem.X + 3
                        dpP1.Y = CbHem.Y

                        AddArcBP(CbHem, dpP1, BSideHem)
                        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
                        Exit Sub
                    Case Else
                        ' The bulge point is 3 toward higher X on side 0 and toward lower X on
                        ' side 1, opposite to the front. The stored length is the arc length plus
                        ' gdBHemlineExt.
                        Select Case giBBodySide
                            Case 0
                                dpP1.X = CbHem.X + 3
                                dpP1.Y = CbHem.Y
                                If udtSetting.CbExtension <> 0 Then
                                    AddArcBP(CbHem, dpP1, BSideHem)
                                Else
                                    DrawHemlineCurve(CbHem, dpP1, BSideHem)
                                End If
                                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
                            Case 1
                                dpP1.X = CbHem.X - 3
                                dpP1.Y = CbHem.Y
                                If udtSetting.CbExtension <> 0 Then
                                    AddArcBP(CbHem, dpP1, BSideHem)
                                Else
                                    DrawHemlineCurve(CbHem, dpP1, BSideHem)
                                End If
                                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
                        End Select
                End Select
        End Select

        'Draw Hem Allowance
        If udtSetting.SeamAll > 0 And udtSetting.CbExtension = 0 Then
            ' The hem allowance is drawn only with a positive SeamAll and no centre-back
            ' extension.
            DrawSheathFlaredBackHemline(BSideWaist, BSideHem, CbHem.Y)
        End If

        ' Here the kick pleat sits at CbHem.Y, whereas the straight back uses BSideHem.Y.
        If udtStyle.BKickPleat = True Then
            DrawBackKickPleat(CbHem.Y)
        End If
    End Sub

#End Region

End Module
