' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDressDropSkirts

    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim LegLength As Double = 0.0
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing
    Dim FrontFinLength As Double = 0.0
    Dim BackFinLength As Double = 0.0
    Dim HemAllowance As Double = 0.0
    Dim CfHem As Point2d = Nothing
    Dim CbHem As Point2d = Nothing
    Dim FExtension As Double = 0.0
    Dim bReturnVal As Boolean = False
    Dim colLayerColor As Color
    Dim BExtension As Double = 0.0
    Dim FSideHem As Point2d = Nothing
    Dim BSideHem As Point2d = Nothing
    Dim CbWaistPt As Point2d = Nothing
    Dim WaistLeftDart As Point2d = Nothing
    Dim WaistRightDart As Point2d = Nothing
    Dim FSideWaist As Point2d = Nothing
    Dim BSideWaist As Point2d = Nothing
    Dim FHip As Double = 0.0
    Dim BHip As Double = 0.0
    Dim iLayerNum As Integer = -1
    Dim dAngle As Double = 0.0
    Dim FCenterHem As Point2d = Nothing
    Dim BCenterHem As Point2d = Nothing
    Dim FMidHip As Point2d = Nothing
    Dim BMidHip As Point2d = Nothing
    Dim FSideHip As Point2d = Nothing
    Dim BSideHip As Point2d = Nothing
    Dim SideFrontHem As Point2d = Nothing
    Dim SideBackHem As Point2d = Nothing
    Dim CfWaistPt As Point2d = Nothing
    Dim BSidePivot As Point2d = Nothing
    Dim FPanelHem As Point2d = Nothing
    Dim BPanelHem As Point2d = Nothing
    Dim SideFrontHip As Point2d = Nothing
    Dim FSidePivot As Point2d = Nothing
    Dim CenterPivot As Point2d = Nothing
    Dim CfMidHem As Point2d = Nothing
    Dim CBMidHem As Point2d = Nothing
    Dim FMidSideHem As Point2d = Nothing
    Dim BMidSideHem As Point2d = Nothing

    ''' <summary>
    ''' Order matters here. The hem points come first because the seams routine reads CfHem and
    ''' FSideHem. The seams routine comes before the waist line because it sets CfWaistPt.
    ''' </summary>
    Friend Sub DropSkirtStraightFront()

        Call GetHip(FHip, BHip)
        Call GetDropFrontWaistHip(FSideWaist, FSideHip)
        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
        AddLineBP(CfWaistPt, FSideWaist)
        ' A rectangle notch marks the side waist.
        FilledRectangleMarking(FSideWaist)
        'Added 8/10/2018 <<
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If

        'added cut angle code after class
        'train hemline angle same pattern as straight skirt

        Select Case udtStyle.TrainStyle
            ' A cut-on train draws its own hem in place of the ordinary hem shapes.
            Case 1
                Call CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else
                Call SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        ' The label goes 4 left of centre front and 4 below the waist.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)
        ' Seams are added for piece 108 only after its whole outline is drawn. The label, seams
        ' and separation all use 108, so keep them in step.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, True)
        End If
        Select Case giGarmentType
            ' Only garment type 16 moves the front piece, 3 down. Other types leave it where it
            ' was drawn.
            Case 16
                dpP0.X = 0
                dpP0.Y = -3
                Call SeparatePieces(108, dpP0)
        End Select

        Call DropSkirtStraightBack()

    End Sub

    ''' <summary>
    ''' Straight back (112), ported from 011; the straight front, the draped front and the wrap
    ''' hand on to it, as 011's dispatcher pairs them.
    ''' </summary>
    Friend Sub DropSkirtStraightBack()
        colLayerColor = colLBack

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)
        AddLineBP(CbWaistPt, BSideWaist)
        '6/7/2018 added for train style check and fix straight skirt /Draped Dress/back 2/3 3/3
        Select Case udtStyleText.LStyle
            ' For the draped yoke, the notch goes at the centre-back waist and is tagged
            ' do-not-copy. The piece is named "Draped Left Back".
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Draped"
                        FilledRectangleMarking(CbWaistPt)
                        bReturnVal = gActiveCAD.Last(glEhandle0)
                        SetDoNotCopyXData(glEhandle0)
                    Case Else
                        FilledRectangleMarking(BSideWaist)
                End Select
            Case Else
                FilledRectangleMarking(BSideWaist)
        End Select
        'Added 8/10/2018 <<
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If
        Select Case udtStyle.TrainStyle
            Case 1
                Call CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                Call SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
        End If
        Select Case udtStyleText.LStyle
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Draped"
                        gsPieceName = "Draped Left Back"
                    Case Else
                        gsPieceName = "Skirt Back"
                End Select

                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                DrawText(dpP0, 112)

                ' The yoked branch always uses the back offset as given. Only the other branch
                ' moves type 16 down to -3.
                Call GetSeparatePiecesBackOffset(dpP0)
                dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 3)
                Call SeparatePieces(112, dpP0)
            Case Else
                gsPieceName = "Skirt Back"

                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                DrawText(dpP0, 112)

                Call GetSeparatePiecesBackOffset(dpP0)
                dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 3)

                Select Case giGarmentType
                    Case 16
                        dpP0.Y = -3
                End Select
                Call SeparatePieces(112, dpP0)
        End Select

    End Sub

    Friend Sub DropSkirtGoredFront()

        Call GetHip(FHip, BHip)
        Call GetDropFrontWaistHip(FSideWaist, FSideHip)
        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
        ' With a shaped waist (FWaistStyle above 1), the dart point is found along the waist line
        ' BustPoint from centre front. Otherwise it is at X = -BustPoint on a level waist.
        If udtStyle.FWaistStyle > 1 Then
            Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            ' Both dart points are the same point, so the seam is shared by the centre and side
            ' front pieces.
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            WaistLeftDart.X = -udtMeas.BustPoint
            WaistLeftDart.Y = CfWaistPt.Y
        End If
        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        AddLineBP(dpP0, WaistRightDart)
        FilledCircleMarking(WaistRightDart)

        ' Layer 109 holds the side front piece, so the lines after this belong to it.
        gActiveCAD.SetLayer(-1, eaLayers.L_FRONT_SIDE)
        gActiveCAD.SetColor(-1, colLSFront)
        AddLineBP(WaistLeftDart, FSideWaist)
        FilledRectangleMarking(FSideWaist)
        FilledCircleMarking(WaistLeftDart)

        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)

        End If

        Select Case udtStyle.TrainStyle
            Case 1
                Call CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
                ' Both branches draw the princess hem shapes. A cut-on train draws its train
                ' first.
                Call SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart, WaistRightDart, FSideHip, FSideHem)
            Case Else
                Call SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart, WaistRightDart, FSideHip, FSideHem)
        End Select

        dpP0.X = -2
        dpP0.Y = FSideHem.Y + 2
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, False)
        End If

        dpP0.X = FSideHip.X + 1
        dpP0.Y = FSideHem.Y + 2
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, 109)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(109, colLSFront, False)
        End If
        ' The side front moves by the front offset, and type 16 moves it down to -3. Piece 108
        ' moves only for type 16.
        Call GetSeparatePiecesFrontOffset(dpP0)
        Select Case giGarmentType
            Case 16
                dpP0.Y = -3
        End Select
        Call SeparatePieces(109, dpP0)

        Select Case giGarmentType
            Case 16
                dpP0.X = 0
                dpP0.Y = -3
                Call SeparatePieces(108, dpP0)
        End Select

        Call DropSkirtGoredBack()

    End Sub

    ''' <summary>
    ''' Eight-gore back in two pieces (112, 113), ported from 011; the gored front hands on to it.
    ''' </summary>
    Friend Sub DropSkirtGoredBack()

        colLayerColor = colLBack
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)
        ' Back darts use BTorsoDartPosition from centre back in the same way the front uses
        ' BustPoint.
        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistRightDart.Y = CbWaistPt.Y
        End If

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)

        ' Layer 8 holds the side back piece.
        gActiveCAD.SetLayer(-1, eaLayers.L_BACK_SIDE)
        gActiveCAD.SetColor(-1, colLSBack)
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)

        If udtStyle.SsBoxPleat = True Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)

        End If

        Select Case udtStyle.TrainStyle
            Case 1
                Call CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)
                Call SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)
            Case Else
                Call SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, False)
            Call AddSeams(113, colLSBack, False)
        End If

        dpP0.X = WaistRightDart.X + 2
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 6)
        Select Case giGarmentType
            Case 16
                dpP0.Y = -3
        End Select
        ' The side back moves first, and the back then moves 3 further left.
        Call SeparatePieces(113, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Select Case giGarmentType
            Case 16
                dpP0.Y = -3
        End Select
        Call SeparatePieces(112, dpP0)

    End Sub

    Friend Sub DropSkirtFlaredGoredFront()

        ' Any failure is reported through GeneralError under this method's name. Lines already
        ' drawn are not removed here.
        Try

            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
            If udtStyle.FWaistStyle > 1 Then
                Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                WaistLeftDart.X = WaistRightDart.X
                WaistLeftDart.Y = WaistRightDart.Y
            Else
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                WaistLeftDart.X = -udtMeas.BustPoint
                WaistLeftDart.Y = CfWaistPt.Y
            End If

            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y
            ' Only half the flare goes to each edge. The centre piece's edge turns by -dAngle and
            ' the side piece's edge turns by +dAngle, so the two edges together open by the full
            ' HemFlare at this seam.
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)
            AddLineBP(CfWaistPt, WaistRightDart)
            FilledCircleMarking(WaistRightDart)
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(WaistRightDart, FCenterHem)
            Else
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                LinePt(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(CenterPivot, FCenterHem)
            End If

            DrawHemline(CfHem, FCenterHem)
            ' gdFHemline is reset here to the centre piece's hem length. The side piece's length
            ' is added below.
            gdFHemline = LINELENGTH(CfHem, FCenterHem)

            gActiveCAD.SetLayer(-1, eaLayers.L_FRONT_SIDE)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(WaistLeftDart, FSideWaist)
            FilledRectangleMarking(FSideWaist)
            FilledCircleMarking(WaistLeftDart)
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(WaistLeftDart, SideFrontHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(FSidePivot, SideFrontHem)
            End If

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            Else
                FSidePivot.X = FSideWaist.X
                ' With a flare depth, the side seam pivots at the same level as CenterPivot, so
                ' every flared edge breaks at one height. CenterPivot must be set before this
                ' point.
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            End If
            DrawHemline(FSideHem, SideFrontHem)
            ' The total front hem is both pieces plus the extension.
            gdFHemline = gdFHemline + LINELENGTH(FSideHem, SideFrontHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0 Then
                ' The hem allowance outline is drawn only when seam allowances are on.
                Call DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, FSideHip, FCenterHem, SideFrontHem, FSideHem, CfHem.Y)
                Call AddSeams(108, colLFront, True)
                Call AddSeams(109, colLSFront, True)
            End If

            dpP0.X = -3
            dpP0.Y = FSideHem.Y + 2
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHem.Y + 2
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 109)
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' The side front moves by the front offset's X only; Y is forced to 0.
            dpP0.Y = 0
            Call SeparatePieces(109, dpP0)

            Call DropSkirtFlaredGoredBack()
        Catch ex As Exception
            Dim sProcName As String

            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Flared eight-gore back in two pieces (112, 113), ported from 011; the front hands on to it.
    ''' </summary>
    Friend Sub DropSkirtFlaredGoredBack()

        colLayerColor = colLBack
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)

        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistRightDart.Y = CbWaistPt.Y
        End If

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y
        ' The back uses the same half-flare split, with the signs mirrored from the front.
        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)
        AddLineBP(CbWaistPt, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(BCenterHem, WaistLeftDart)
        Else
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            LinePt(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(WaistLeftDart, CenterPivot)
            AddLineBP(BCenterHem, CenterPivot)
        End If
        DrawHemline(CbHem, BCenterHem)
        ' gdHemLength holds only the centre piece's hem until the side piece's hem and the
        ' extension are added further down.
        gdHemLength = LINELENGTH(CbHem, BCenterHem)

        gActiveCAD.SetLayer(-1, eaLayers.L_BACK_SIDE)
        gActiveCAD.SetColor(-1, colLSBack)
        SideBackHem.X = WaistRightDart.X
        SideBackHem.Y = CbHem.Y
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, SideBackHem)
            LinePt(WaistRightDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(WaistRightDart, SideBackHem)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            LinePt(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BSidePivot, SideBackHem)
        End If


        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        End If
        DrawHemline(BSideHem, SideBackHem)
        ' The back hem total is the side piece plus the centre piece plus the extension.
        gdBHemline = LINELENGTH(BSideHem, SideBackHem) + gdHemLength + gdBHemlineExt


        If udtSetting.SeamAll > 0 Then
            Call DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, BSideHip, BCenterHem, SideBackHem, BSideHem, CbHem.Y)
            Call AddSeams(112, colLBack, True)
            Call AddSeams(113, colLSBack, True)
        End If


        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 6)
        Call SeparatePieces(113, dpP0)
        dpP0.X = dpP0.X - 5
        Call SeparatePieces(112, dpP0)

    End Sub

    Friend Sub DropSkirtTenGoredFront()

        Call GetHip(FHip, BHip)
        Call GetDropFrontWaistHip(FSideWaist, FSideHip)
        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
        If udtStyle.FWaistStyle > 1 Then
            Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            ' The left dart point sits halfway between the right dart and the side. Worked
            ' example: a waist 14 long with BustPoint 4 leaves 10, so the left dart is 5 in from
            ' the side and the three front panels are 4, 5 and 5 wide.
            LegLength = ((LegLength - udtMeas.BustPoint) / 2)
            Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)

        Else
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength -= udtMeas.BustPoint
            ' Gives the same split for a level waist: with FSideWaist.X at -14 and BustPoint 4,
            ' the left dart lands at X = -9.
            WaistLeftDart.X = FSideWaist.X + (LegLength / 2)
            WaistLeftDart.Y = CfWaistPt.Y
        End If

        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y
        FPanelHem.X = WaistLeftDart.X
        FPanelHem.Y = CfHem.Y
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        AddLineBP(dpP0, WaistRightDart)

        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)

        gActiveCAD.SetLayer(-1, eaLayers.L_FRONT_SIDE)
        gActiveCAD.SetColor(-1, colLSFront)

        AddLineBP(WaistRightDart, WaistLeftDart)
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Center Front"
        DrawText(dpP0, 109)

        gActiveCAD.SetLayer(-1, eaLayers.L_FRONT_SUBSIDE)
        gActiveCAD.SetColor(-1, colLSSFront)
        AddLineBP(WaistLeftDart, FSideWaist)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If

        dpP0.X = FSideWaist.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, 110)

        ' The hem shapes routine gets every seam point of the three panels.
        Call SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, WaistRightDart, WaistRightDart, WaistLeftDart, WaistLeftDart, WaistRightDart, WaistLeftDart, FSideHip, FSideHem)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, False)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(109, colLSFront, False)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(110, colLSSFront, False)
        End If

        ' Piece 109 moves by the front offset, 110 moves 3 further left, and 108 stays in place.
        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(109, dpP0)

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(110, dpP0)

        Call DropSkirtTenGoredBack()

    End Sub

    ''' <summary>
    ''' Ten-gore back in three pieces (112, 113, 114), drawn as 011's from centre back; the front
    ''' hands on to it, as the waist-length ten-gore front does.
    ''' </summary>
    Friend Sub DropSkirtTenGoredBack()

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        colLayerColor = colLBack
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)

        If udtStyle.BWaistStyle > 1 Then
            ' The left dart is BTorsoDartPosition in from centre back, and the right dart is
            ' halfway between it and the side waist, measured along the waist line.
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2
            Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength -= udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - (LegLength / 2)
            WaistRightDart.Y = CbWaistPt.Y
        End If
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y
        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        gActiveCAD.SetLayer(-1, eaLayers.L_BACK)
        gActiveCAD.SetColor(-1, colLBack)
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, WaistLeftDart)
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)
        gActiveCAD.SetLayer(-1, eaLayers.L_BACK_SIDE)
        gActiveCAD.SetColor(-1, colLSBack)

        AddLineBP(WaistRightDart, WaistLeftDart)
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, 113)
        gActiveCAD.SetLayer(-1, eaLayers.L_BACK_SUBSIDE)
        gActiveCAD.SetColor(-1, colLSSBack)
        AddLineBP(WaistRightDart, BSideWaist)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 114)

        Call SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, WaistLeftDart, WaistLeftDart, WaistRightDart, WaistRightDart, WaistLeftDart, WaistRightDart, BSideHip, BSideHem)

        If udtSetting.SeamAll > 0 Then

            Call AddSeams(112, colLBack, False)
            Call AddSeams(113, colLSBack, False)
            Call AddSeams(114, colLSSBack, False)
        End If

        ' The back panels move in the order 114, 113, 112, each 3 further left than the one
        ' before.
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 9)
        Call SeparatePieces(114, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(113, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Flared ten-gore front: three panels, with every panel edge turned by half the flare about
    ''' its own pivot.
    ''' </summary>
    Friend Sub DropSkirtFlaredTenGoredFront()

        Dim PPivot As Point2d = Nothing

        Try
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
            If udtStyle.FWaistStyle > 1 Then
                Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength = ((LegLength - udtMeas.BustPoint) / 2)
                Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)

            Else
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength -= udtMeas.BustPoint
                WaistLeftDart.X = FSideWaist.X + (LegLength / 2)
                WaistLeftDart.Y = CfWaistPt.Y
            End If

            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y
            FPanelHem.X = WaistLeftDart.X
            FPanelHem.Y = CfHem.Y

            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)
            AddLineBP(CfWaistPt, WaistRightDart)
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(WaistRightDart, FCenterHem)
            Else
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                LinePt(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(CenterPivot, FCenterHem)
            End If

            ' The hem curve's middle point is only 0.25 from centre front, so the centre panel's
            ' hem stays close to straight there.
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(CfHem, dpP0, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP0, FCenterHem)

            gActiveCAD.SetLayer(-1, eaLayers.L_FRONT_SIDE)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(WaistLeftDart, WaistRightDart)

            SideFrontHip.X = WaistRightDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, SideFrontHip)
                LinePt(WaistRightDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(WaistRightDart, SideFrontHem)
            Else
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(FSidePivot, SideFrontHem)
            End If

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                LinePt(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(FSidePivot, FPanelHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                LinePt(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(FSidePivot, FPanelHem)
            End If

            dpP0.X = WaistRightDart.X
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(FPanelHem, dpP0, SideFrontHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FPanelHem, dpP0, SideFrontHem)

            gActiveCAD.SetLayer(-1, eaLayers.L_FRONT_SUBSIDE)
            gActiveCAD.SetColor(-1, colLSSFront)
            AddLineBP(WaistLeftDart, FSideWaist)

            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                ' PPivot becomes the hem end of the side front's inner edge. The hem curve and the
                ' allowance routine below use it.
                LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, PPivot)
                AddLineBP(WaistLeftDart, PPivot)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, PPivot)
                AddLineBP(FSidePivot, PPivot)
            End If

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            Else
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            End If

            dpP0.X = WaistLeftDart.X
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(FSideHem, dpP0, PPivot)
            gdFHemline = gdFHemline + LENGTHOFARC(FSideHem, dpP0, PPivot) + gdFHemlineExt

            If udtSetting.SeamAll > 0 Then
                Call DrawFlaredPrincessPanelFrontHemline(CfHem, WaistRightDart, WaistRightDart, FSideWaist, WaistLeftDart, FCenterHem, SideFrontHem, FSideHem, FPanelHem, PPivot, 0)
            End If

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
                Call AddSeams(109, colLSFront, True)
                Call AddSeams(110, colLSSFront, True)
            End If

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)

            dpP0.X = WaistLeftDart.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Center Front"
            DrawText(dpP0, 109)

            dpP0.X = FSideHip.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 110)

            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(109, dpP0)
            dpP0.X = dpP0.X - 5
            dpP0.Y = 0
            Call SeparatePieces(110, dpP0)

            Call DropSkirtFlaredTenGoredBack()
        Catch ex As Exception
            Dim sProcName As String

            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Flared ten-gore back in three pieces (112, 113, 114), ported from 011; the front hands on
    ''' to it.
    ''' </summary>
    Friend Sub DropSkirtFlaredTenGoredBack()

        Dim PPivot As Point2d = Nothing

        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        colLayerColor = colLBack
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)
        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2
            Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength -= udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - (LegLength / 2)
            WaistRightDart.Y = CbWaistPt.Y
        End If
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y
        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        gActiveCAD.SetLayer(-1, eaLayers.L_BACK)
        gActiveCAD.SetColor(-1, colLBack)

        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)
        AddLineBP(CbWaistPt, WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(BCenterHem, WaistLeftDart)
        Else
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            LinePt(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(WaistLeftDart, CenterPivot)
            AddLineBP(BCenterHem, CenterPivot)
        End If

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)

        gActiveCAD.SetLayer(-1, eaLayers.L_BACK_SIDE)
        gActiveCAD.SetColor(-1, colLSBack)
        SideBackHem.X = WaistLeftDart.X
        SideBackHem.Y = CbHem.Y
        AddLineBP(WaistRightDart, WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, SideBackHem)
            LinePt(WaistLeftDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(WaistLeftDart, SideBackHem)
        Else
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistLeftDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            LinePt(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BSidePivot, SideBackHem)
        End If


        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            LinePt(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            AddLineBP(BSidePivot, BPanelHem)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            LinePt(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            AddLineBP(BSidePivot, BPanelHem)
        End If
        ' The panel hem curve's middle point is 1 left of the panel hem and 0.25 below it.
        dpP1.X = BPanelHem.X - 1
        dpP1.Y = BPanelHem.Y - 0.25
        DrawHemlineCurve(BPanelHem, dpP1, SideBackHem)
        gdBHemline = LENGTHOFARC(BPanelHem, dpP1, SideBackHem) + gdHemLength + gdBHemlineExt


        gActiveCAD.SetLayer(-1, eaLayers.L_BACK_SUBSIDE)
        gActiveCAD.SetColor(-1, colLSSBack)
        PPivot.X = WaistRightDart.X
        PPivot.Y = CbHem.Y
        AddLineBP(WaistRightDart, BSideWaist)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, PPivot)
            LinePt(WaistRightDart, PPivot, LegLength, -dAngle, PPivot)
            AddLineBP(WaistRightDart, PPivot)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, PPivot)
            LinePt(BSidePivot, PPivot, LegLength, -dAngle, PPivot)
            AddLineBP(BSidePivot, PPivot)
        End If


        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        End If
        dpP1.X = BSideHem.X - 3
        dpP1.Y = BSideHem.Y - 0.25
        DrawHemlineCurve(BSideHem, dpP1, PPivot)
        gdBHemline = gdBHemline + LENGTHOFARC(BSideHem, dpP1, PPivot)

        If udtSetting.SeamAll > 0 Then
            Call DrawFlaredPrincessPanelBackHemline(CbHem, WaistLeftDart, WaistLeftDart, BSideWaist, WaistRightDart, BCenterHem, SideBackHem, BSideHem, BPanelHem, PPivot, 0)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
            Call AddSeams(113, colLSBack, True)
            Call AddSeams(114, colLSSBack, True)
        End If

        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, 113)

        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 114)

        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 11)
        Call SeparatePieces(114, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(113, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Tiered front. Tier one runs from the waist to the middle level, and each later tier runs
    ''' from the middle level to the hem, one gather-width wider than the last.
    ''' </summary>
    Friend Sub DropSkirtTieredFront()

        Call GetLayer(iLayerNum, colLayerColor, 1)
        Call GetHip(FHip, BHip)
        CfWaistPt.X = 0
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 3
                        FrontFinLength = -udtSetting.FinLength
                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        Select Case udtStyle.NumTiers
                            Case 1
                                ' Worked example with FinLength 30, HipDepth 8 and RaiseWaist 1:
                                ' the hem is at -30 and the waist at -7, a difference of -23. One
                                ' tier gives |-23 + 11.5| = 11.5, so the tier-one seam sits at
                                ' -18.5. Two tiers give |-23 + 15.33|, about 7.67.
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs(((FrontFinLength - FSideWaist.Y) / 2)))
                            Case 2
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs(((FrontFinLength - FSideWaist.Y) / 1.5)))
                            Case 3
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs(((FrontFinLength - FSideWaist.Y) / 1.3455)))
                        End Select
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength
                        CfMidHem.X = 0
                        CfMidHem.Y = FSideWaist.Y - LegLength
                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FrontFinLength
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y - LegLength
                    Case 4
                        FrontFinLength = -udtSetting.FinLength
                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        Select Case udtStyle.NumTiers
                            Case 1
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs(((FrontFinLength - FSideWaist.Y) / 2)))
                            Case 2
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs(((FrontFinLength - FSideWaist.Y) / 1.5)))
                            Case 3
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs(((FrontFinLength - FSideWaist.Y) / 1.3455)))
                        End Select
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength
                        CfMidHem.X = 0
                        CfMidHem.Y = FSideWaist.Y - LegLength
                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FrontFinLength
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y - LegLength
                    Case 1, 2
                        FrontFinLength = 0
                        CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                        Select Case udtStyle.NumTiers
                            Case 1
                                CfHem.X = 0
                                CfHem.Y = FSideWaist.Y
                                CfMidHem.X = 0
                                CfMidHem.Y = FSideWaist.Y / 2
                                FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FSideHem.Y = FSideWaist.Y
                                FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FMidSideHem.Y = FSideWaist.Y / 2
                            Case 2
                                CfHem.X = 0
                                CfHem.Y = FSideWaist.Y
                                CfMidHem.X = 0
                                CfMidHem.Y = FSideWaist.Y / 1.5
                                FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FSideHem.Y = FSideWaist.Y
                                FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FMidSideHem.Y = FSideWaist.Y / 1.5
                            Case 3
                                CfHem.X = 0
                                CfHem.Y = FSideWaist.Y
                                CfMidHem.X = 0
                                CfMidHem.Y = FSideWaist.Y / 1.343
                                FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FSideHem.Y = FSideWaist.Y
                                FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FMidSideHem.Y = FSideWaist.Y / 1.343
                        End Select
                End Select
            Case 8
                FrontFinLength = 0
                CfWaistPt.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                FSideWaist.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                Select Case udtStyle.NumTiers
                    Case 1
                        CfHem.X = 0
                        CfHem.Y = FSideWaist.Y
                        CfMidHem.X = 0
                        CfMidHem.Y = FSideWaist.Y / 2
                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FSideWaist.Y
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y / 2
                    Case 2
                        CfHem.X = 0
                        CfHem.Y = FSideWaist.Y
                        CfMidHem.X = 0
                        CfMidHem.Y = FSideWaist.Y / 1.5
                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FSideWaist.Y
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y / 1.5
                    Case 3
                        CfHem.X = 0
                        CfHem.Y = FSideWaist.Y
                        CfMidHem.X = 0
                        CfMidHem.Y = FSideWaist.Y / 1.346
                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FSideWaist.Y
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y / 1.346
                End Select
        End Select
        ' Tier one is the rectangle between the waist and the middle level, SkirtGathers x FHip
        ' wide.
        AddLineBP(CfWaistPt, CfMidHem)
        AddLineBP(FSideWaist, CfWaistPt)
        AddLineBP(FSideWaist, FMidSideHem)
        AddLineBP(CfMidHem, FMidSideHem)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, False)
        End If
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Tier One"
        DrawText(dpP0, 108)

        Call GetLayer(iLayerNum, colLayerColor, 7)
        ' Each tier is one more SkirtGathers x FHip wider than the tier above it. With gathers 1.5
        ' and FHip 10, tiers one to five are 15, 30, 45, 60 and 75 wide. Only the side X changes;
        ' the tier's top and bottom stay at the middle and hem levels.
        FSideHem.X = -(udtSetting.SkirtGathers * 2 * FHip)
        FMidSideHem.X = -(udtSetting.SkirtGathers * 2 * FHip)
        AddLineBP(CfMidHem, CfHem)
        AddLineBP(CfMidHem, FMidSideHem)
        AddLineBP(FMidSideHem, FSideHem)
        AddLineBP(CfHem, FSideHem)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(109, colLSFront, False)
        End If
        dpP0.X = -4
        dpP0.Y = CfHem.Y - 2
        gsPieceName = "Tier Two"
        DrawText(dpP0, 109)
        dpP0.X = 0
        ' The tier pieces are stacked 15 apart downward (-15, -30, -45, -60) so they do not
        ' overlap after separation.
        dpP0.Y = -15
        Call SeparatePieces(109, dpP0)

        Call GetLayer(iLayerNum, colLayerColor, 5)
        FSideHem.X = -(udtSetting.SkirtGathers * 3 * FHip)
        FMidSideHem.X = -(udtSetting.SkirtGathers * 3 * FHip)
        AddLineBP(CfMidHem, CfHem)
        AddLineBP(CfMidHem, FMidSideHem)
        AddLineBP(FMidSideHem, FSideHem)
        AddLineBP(CfHem, FSideHem)
        dpP0.X = -4
        dpP0.Y = CfHem.Y - 2
        gsPieceName = "Tier Three"
        DrawText(dpP0, 110)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(110, colLSSFront, False)
        End If

        dpP0.X = 0
        dpP0.Y = -30
        Call SeparatePieces(110, dpP0)

        ' Three pieces are always drawn. Tier four is added for 2 or 3 tiers, and tier five only
        ' for 3 tiers, so NumTiers 1, 2 and 3 give three, four and five pieces.
        If udtStyle.NumTiers = 2 Or udtStyle.NumTiers = 3 Then
            ' Tier four sets layer 101 and its colour directly instead of going through GetLayer.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)
            FSideHem.X = -(udtSetting.SkirtGathers * 4 * FHip)
            FMidSideHem.X = -(udtSetting.SkirtGathers * 4 * FHip)
            AddLineBP(CfMidHem, CfHem)
            AddLineBP(CfMidHem, FMidSideHem)
            AddLineBP(FMidSideHem, FSideHem)
            AddLineBP(CfHem, FSideHem)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(101, colUCFront, False)
            End If
            dpP0.X = -4
            dpP0.Y = CfHem.Y - 2
            gsPieceName = "Tier Four"
            DrawText(dpP0, 101)

            dpP0.X = 0
            dpP0.Y = -45
            Call SeparatePieces(101, dpP0)
        End If

        If udtStyle.NumTiers = 3 Then
            Call GetLayer(iLayerNum, colLayerColor, 3)
            FSideHem.X = -(udtSetting.SkirtGathers * 5 * FHip)
            FMidSideHem.X = -(udtSetting.SkirtGathers * 5 * FHip)
            AddLineBP(CfMidHem, CfHem)
            AddLineBP(CfMidHem, FMidSideHem)
            AddLineBP(FMidSideHem, FSideHem)
            AddLineBP(CfHem, FSideHem)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(111, colLCFront, False)
            End If
            dpP0.X = -4
            dpP0.Y = CfHem.Y - 2
            gsPieceName = "Tier Five"
            DrawText(dpP0, 111)

            dpP0.X = 0
            dpP0.Y = -60
            Call SeparatePieces(111, dpP0)
        End If
    End Sub

    ''' <summary>
    ''' Fills the side waist and hip points of the back. Only type 16 calls GetHip here, so for
    ''' other types BHip must already be set by a GetHip call, as every caller here makes first.
    ''' </summary>
    Friend Sub GetDropBackWaistHip(ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)

        Select Case giGarmentType
            Case 16
                Call GetHip(FHip, BHip)
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 2
                                BSideWaist.X = gdpBSideWaist.X
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = BSideWaist.X
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case Else
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = BSideWaist.X
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select
                    Case 0
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        BSideWaist.Y = 0
                        BSideHip.X = BSideWaist.X
                        BSideHip.Y = -udtSetting.HipDepth
                End Select
            Case 3
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = udtSetting.FinLength
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = udtSetting.FinLength
                        End Select
                    Case 3
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        BSideHip.X = -(gdBodyWidth - BHip)
                        BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 2
                                BSideWaist.X = -gdBStWaistLen
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = BSideWaist.X
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case Else
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select
                End Select
            Case 8
                BSideWaist.X = -(gdBodyWidth - BHip)
                BSideWaist.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
            Case 14
                BSideWaist.X = -(gdBodyWidth - BHip)
                BSideWaist.Y = udtSetting.FinLength + If(udtStyleText.UStyle = "Empire Waist Dress", udtMeas.Cf / 4, If(udtStyleText.UStyle = "Drop Waist Dress", -udtSetting.HipDepth, 0))
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = BSideWaist.Y
        End Select
    End Sub

    ''' <summary>
    ''' Draws the centre-back edge. Garment types 3 and 16 are passed to DressDropSkirtBackSeams,
    ''' and every other type is drawn here. CbWaistPt is ByRef and gets its value from
    ''' GetDropSkirtCbWaistPt.
    ''' </summary>
    Friend Sub DropSkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d, Optional ByVal iLayerNum As Integer = -1, Optional ByVal LayerColor As Color = Nothing)
        Dim dPleat As Double = 0.0

        If giGarmentType = 3 Or giGarmentType = 16 Then
            Call DressDropSkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        Else

            Call GetExtensions(FExtension, BExtension)
            Call GetHemAllowance(HemAllowance)
            Call GetDropSkirtCbWaistPt(CbWaistPt)
            If iLayerNum = -1 Then Call GetLayer(iLayerNum, LayerColor, 2)
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)
            dPleat = udtSetting.PleatWidth

            ' Extensions are forced to zero for non-dress garments, after GetExtensions has filled
            ' them. This also clears the module's FExtension, which is why DropSkirtFrontSeams
            ' calls GetExtensions again instead of relying on it.
            FExtension = 0
            BExtension = 0

            Select Case udtStyle.LClosure
                ' Back closure groups: the listed closures get a centre back on the fold or a box
                ' pleat; 4 draws a plain seam with an optional kick pleat; 3, 9 and 10 draw the
                ' centre-back line with an optional pleat.
                Case 0, 1, 2, 5, 7, 8, 13, 14
                    If udtStyle.CbBoxPleat = True Then
                        ' The back pleat lies dPleat to the left of centre back, away from the
                        ' piece.
                        dpP0.X = -(gdBodyWidth + dPleat)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = -(gdBodyWidth + dPleat)
                        dpP1.Y = CbHem.Y
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = -(gdBodyWidth + dPleat)
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = -(gdBodyWidth + dPleat)
                        ' The pleat's hem end is lowered by CbExtension, as the front lowers its
                        ' end by CfExtension.
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension
                        If udtStyle.HemlineTreatment > 0 Then
                            AddLineBP(CbHem, dpP1)
                        Else
                            DrawHemline(CbHem, dpP1)
                        End If
                    End If
                    Select Case udtStyleText.LStyle
                        Case "Straight Gored", "Flared Gored"
                            Select Case udtStyle.NumGores
                                Case 1, 3
                                    DrawCB(CbWaistPt, CbHem)
                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    SetMirrorLineXData(glEhandle0)
                                    ' The fold text sits 0.5 inside centre back and 4 above the
                                    ' hem.
                                    dpP0.X = -(gdBodyWidth - 0.5)
                                    dpP0.Y = CbHem.Y + 4
                                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                                Case 2, 4
                                    AddLineBP(CbWaistPt, CbHem)
                            End Select
                        Case Else
                            DrawCB(CbWaistPt, CbHem)
                            bReturnVal = gActiveCAD.Last(glEhandle0)
                            SetMirrorLineXData(glEhandle0)
                            dpP0.X = -(gdBodyWidth - 0.5)
                            dpP0.Y = CbHem.Y + 4
                            DrawPlaceOnFoldText(dpP0, gdRAngle)
                    End Select

                    If udtSetting.SeamAll > 0 Then
                        If udtStyle.CbBoxPleat = True Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - udtSetting.HemWidth
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - udtSetting.CbExtension - udtSetting.HemWidth
                                dpP1.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - udtSetting.HemWidth
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Straight Gored", "Flared Gored"
                                    Select Case udtStyle.NumGores
                                        Case 1, 3
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                            ' A short centre-back mark SeamAll above the waist
                                            ' shows the waist allowance at the fold.
                                            DrawCB(CbWaistPt, dpP1)
                                            If udtStyle.HemlineTreatment > 0 Then
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                                DrawHemlineSeam(dpP0, dpP1)
                                            Else
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - udtSetting.HemWidth
                                                DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                        Case 2, 4
                                            If udtStyle.HemlineTreatment > 0 Then
                                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                                DrawHemlineSeam(dpP0, dpP1)
                                            Else
                                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - udtSetting.HemWidth
                                                DrawHemlineSeam(dpP0, dpP1)
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y - udtSetting.HemWidth
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - udtSetting.HemWidth
                                                DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                    End Select

                                Case Else
                                    ' With a cut-on train (TrainStyle 1) no centre-back waist or
                                    ' hem allowance marks are drawn here.
                                    If Not udtStyle.TrainStyle = 1 Then
                                        'Added 1/23/2025->
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        DrawCB(CbWaistPt, dpP1)
                                        'Added 1/23/2025<--
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            DrawHemlineSeam(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                    End If
                            End Select

                        End If
                    End If
                Case 4
                    AddLineBP(CbWaistPt, CbHem)
                    If udtStyle.BKickPleat = True Then
                        DrawBackKickPleat(CbHem.Y)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        ' BExtension was zeroed above, so this box sits SeamAll to the left of
                        ' centre back.
                        dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case 3, 9, 10
                    DrawCB(CbWaistPt, CbHem)
                    If udtStyle.CbBoxPleat = True Then
                        dpP0.X = CbWaistPt.X - dPleat
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = CbHem.Y
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = CbWaistPt.X - dPleat
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = CbWaistPt.X - dPleat
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension
                        If udtStyle.HemlineTreatment > 0 Then
                            AddLineBP(CbHem, dpP1)
                        Else
                            DrawHemline(CbHem, dpP1)
                        End If
                    End If
                    If udtSetting.SeamAll > 0 Then
                        If udtStyle.CbBoxPleat = True Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - udtSetting.HemWidth
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - udtSetting.CbExtension - udtSetting.HemWidth
                                dpP1.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - udtSetting.HemWidth
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawCB(CbWaistPt, dpP1)
                            dpP1.X = CbHem.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawCB(CbHem, dpP1)
                        End If
                    End If
            End Select
            Call GetLayer(iLayerNum, colLayerColor, 2)
        End If
    End Sub

    ''' <summary>
    ''' Fills the side waist and hip points of the front. It calls GetHip itself. Combinations not
    ''' listed leave both points unchanged.
    ''' </summary>
    Friend Sub GetDropFrontWaistHip(ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)

        Call GetHip(FHip, BHip)
        Select Case giGarmentType
            Case 16
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 2
                                ' A waist fit of 2 takes the side X from gdFStWaistLen instead of
                                ' the hip width. The hip point sits straight below it at
                                ' -HipDepth.
                                FSideWaist.X = -gdFStWaistLen
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                            Case Else
                                FSideWaist.X = -FHip
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                        End Select
                    Case 0
                        FSideWaist.X = -FHip
                        FSideWaist.Y = 0
                        FSideHip.X = -FHip
                        FSideHip.Y = -udtSetting.HipDepth
                End Select
            Case 3
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                FSideWaist.X = -FHip
                                FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                FSideHip.X = -FHip
                                FSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                FSideWaist.X = -FHip
                                FSideWaist.Y = udtSetting.FinLength
                                FSideHip.X = -FHip
                                FSideHip.Y = udtSetting.FinLength
                        End Select
                    ' For this length the hip point is at waist level, so the side is straight
                    ' from the waist down.
                    Case 3
                        FSideWaist.X = -FHip
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        FSideHip.X = -FHip
                        FSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 2
                                FSideWaist.X = -gdFStWaistLen
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                            Case Else
                                FSideWaist.X = -FHip
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                        End Select
                End Select
            Case 8, 18
                FSideWaist.X = -FHip
                FSideWaist.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                FSideHip.X = -FHip
                FSideHip.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
            Case 14
                ' The toddler skirt hangs from its yoke, which ToddlerSkirtYokeFront draws down
                ' from SkirtFinLength; a dress skirt from the dress's own waist line, FinLength above
                ' the hem as ToddlerDressSkirtStraightFront draws it: Empire Cf / 4 higher, Drop
                ' Waist HipDepth lower.
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        FSideWaist.X = -FHip
                        FSideWaist.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                        FSideHip.X = -FHip
                        FSideHip.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                    Case Else
                        FSideWaist.X = -FHip
                        FSideWaist.Y = udtSetting.FinLength + If(udtStyleText.UStyle = "Empire Waist Dress", udtMeas.Cf / 4, If(udtStyleText.UStyle = "Drop Waist Dress", -udtSetting.HipDepth, 0))
                        FSideHip.X = -FHip
                        FSideHip.Y = FSideWaist.Y
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Draws the centre-front edge, any front extension, box pleat, fold marking and the hem
    ''' allowance box of the front piece. Callers pass the module's CfWaistPt and CfHem ByRef, so
    ''' the waist point set here is the one the caller then uses for the waist line. CfHem must
    ''' already hold the hem point from CalcFrontDropSkirtHemline. For garment types 3 and 16 this
    ''' routine also overwrites udtStyle.LClosure.
    ''' </summary>
    Friend Sub DropSkirtFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d, Optional ByVal iLayerNum As Integer = -1, Optional ByVal LayerColor As Color = Nothing)
        Dim dPleat As Double = 0.0
        Dim ZipShift As Double = 0.0

        ' Buttons narrower than 0.75 get a 0.25 shift, and wider ones get 0.5. Together the two
        ' tests cover every width, and 0.75 itself takes 0.5.
        If udtSetting.ButtonWidth < 0.75 Then
            ZipShift = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            ZipShift = 0.5
        End If

        'Added after class 1/13/2023->
        Call GetExtensions(FExtension, BExtension)
        Call GetHemAllowance(HemAllowance)
        ' For these four styles the waist point is not recomputed. CfWaistPt keeps whatever value
        ' the caller passed in, so that caller has to set it first.
        Select Case udtStyleText.LStyle
            Case "Stepped Yoke", "W Overlay", "Side Pleats", "Side Train"
            Case Else
                Call GetDropSkirtCfWaistPt(CfWaistPt)
        End Select

        dPleat = udtSetting.PleatWidth

        Select Case giGarmentType
            Case 3, 16
                ' For garment types 3 and 16 the lower closure follows the upper one, except that
                ' 11 and 12 both become 4. This writes to the shared udtStyle, so the back
                ' routines and every later call see the changed LClosure.
                Select Case udtStyle.UClosure
                    Case 11, 12
                        udtStyle.LClosure = 4
                    Case Else
                        udtStyle.LClosure = udtStyle.UClosure
                End Select
                Select Case udtStyleText.LStyle
                    Case "Wrap"
                        ' Worked example: with BustPoint 4 and ButtonWidth 1, ZipShift is 0.5 and
                        ' FExtension = 4 - 1 + (0.5 + 0.5) = 4. gdFHemlineExt gets the same value,
                        ' so the front hemline totals include the wrap extension.
                        FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ZipShift)
                        BExtension = 0
                        gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ZipShift)
                        gdBHemlineExt = 0
                End Select
                ' This runs after the wrap override, so a wrap with upper closure 8 gets three
                ' times the wrap value. For example, 4 becomes 12.
                If udtStyle.UClosure = 8 Then FExtension *= 3
            Case Else
        End Select
        ' A caller that passes no layer (the toddler drop skirts) draws on the front's own layer.
        If iLayerNum = -1 Then Call GetLayer(iLayerNum, LayerColor, 1)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyleText.LStyle
            Case "Wrap"
                ' The wrap extension runs into positive X, away from the body, so its waist edge
                ' goes from centre front out to FExtension.
                dpP0.X = CfHem.X
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                ' Shape 6 gets no centre-front line, because its edge curves from the extension
                ' corner straight to the side hem.
                If udtStyle.SkirtWrapShape <> 6 Then
                    dpP0.X = CfHem.X
                    dpP0.Y = CfWaistPt.Y

                    DrawCF(dpP0, CfHem)
                End If

                ' Wrap edge shapes: 1 square corner, 2 diagonal from the waist corner to the
                ' centre-front hem, 3 straight down then rounded into centre front 3 above the
                ' hem, 4 one curve from the waist corner, 6 a curve to the side hem, 5 ten
                ' scallops.
                Select Case udtStyle.SkirtWrapShape
                    Case 1
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        ' Hem shapes 3 and 5 get a plain line here; every other hem shape gets the
                        ' hemline marking.
                        If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                            AddLineBP(CfHem, dpP1)
                        Else
                            DrawHemline(CfHem, dpP1)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                    Case 2
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = 0
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                    Case 3
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        ' The straight edge stops 3 above the hem, and the curve then ends on
                        ' centre front at hem level. For example, with the hem at -30 the edge
                        ' runs to -27, and the second point is at -27.25.
                        dpP1.Y = CfHem.Y + 3
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y + 3
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 2.75
                        dpP2.X = 0
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)
                    Case 4
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        ' The curve starts right at the waist corner, with its second point 0.25
                        ' below it, and ends on centre front at the hem.
                        dpP1.Y = CfWaistPt.Y - 0.25
                        dpP2.X = 0
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)
                    Case 6
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        ' The curve ends at FSideHem, a module field, so that field must already
                        ' hold this piece's side hem point when this shape is chosen.
                        AddArcBP(dpP0, dpP1, FSideHem)
                    Case 5
                        Dim yOff As Double = 0.0
                        ' Scalloped edge: the centre-front length is split into ten equal steps,
                        ' and each arc bulges 0.5 past the extension at its middle. Worked
                        ' example: a length of 25 gives steps of 2.5, with each middle point 1.25
                        ' below the start of its step.
                        LegLength = LINELENGTH(CfWaistPt, CfHem)
                        yOff = LegLength / 10
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y

                        For i As Integer = 1 To 10
                            dpP1.X = FExtension + 0.5
                            dpP1.Y = dpP0.Y - yOff / 2
                            dpP2.X = FExtension
                            dpP2.Y = dpP0.Y - yOff
                            AddArcBP(dpP0, dpP1, dpP2)
                            ' Moving dpP0 down one step after each arc chains the ten arcs end to
                            ' end. After the loop it has dropped the full LegLength, which reaches
                            ' hem level when the waist and hem points share the same X.
                            dpP0.Y -= yOff
                        Next
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        AddLineBP(CfHem, dpP0)
                End Select
                ' The hem allowance box is drawn only for a straight hem with no treatment and a
                ' straight wrap edge. Other wrap edges get the facing drawn at the end of this
                ' routine.
                If udtStyleText.HemShape = "Straight" Then
                    If udtStyle.HemlineTreatment = 0 Then
                        If udtSetting.SeamAll > 0 Then
                            If udtStyleText.SkirtWrapShape = "Straight" Then
                                ' Worked example: FExtension 4, SeamAll 0.625, HemAllowance 2 and
                                ' the hem at -30 give a vertical at X = 4.625 from -30 down to
                                ' -32, plus a line at -32 back to centre front.
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
                End If

            Case Else
                ' Lower-closure groups: 0, 4, 5 and 15 give a centre front on the fold or a box
                ' pleat; 1, 2, 7, 8 and 14 add an extension rectangle; 3, 9 and 10 draw a plain
                ' seam line; 13 draws an extension with the hemline always marked.
                Select Case udtStyle.LClosure
                    Case 0, 4, 5, 15
                        ' The box pleat edge runs parallel to centre front, dPleat to its right,
                        ' from waist to hem.
                        If udtStyle.CFBoxPleat = True Then
                            dpP0.X = CfHem.X
                            dpP0.Y = CfWaistPt.Y
                            DrawCF(dpP0, CfHem)
                            dpP0.X = dPleat
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = dPleat
                            dpP1.Y = CfHem.Y
                            AddLineBP(dpP0, dpP1)
                            dpP1.X = dPleat
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(CfWaistPt, dpP1)
                            dpP1.X = dPleat
                            '10/1/2018 added CfExtension to otherwise the encased zipper is wrong
                            dpP1.Y = CfHem.Y - udtSetting.CfExtension  'this line kept the hemline above the bottom of the skirt with a wrap
                            ' A hem treatment other than Godets gets a plain line. No treatment,
                            ' or Godets, gets the hemline marking.
                            If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                AddLineBP(CfHem, dpP1)
                            Else
                                DrawHemline(CfHem, dpP1)
                            End If
                        End If
                        If udtStyle.CFBoxPleat = False Then
                            Select Case udtStyleText.LStyle
                                Case "Straight Gored", "Flared Gored"
                                    Select Case udtStyle.NumGores
                                        ' Gore counts 1 and 3 put centre front on the fold, with a
                                        ' mirror tag and fold text. Counts 2 and 4 draw a plain
                                        ' seam line instead.
                                        Case 1, 3
                                            dpP0.X = CfHem.X
                                            dpP0.Y = CfWaistPt.Y
                                            DrawCF(dpP0, CfHem)
                                            ' Runs straight after DrawCF so the handle fetched is
                                            ' taken right after the centre-front line is added.
                                            ' Draw nothing in between, or the mirror tag may land
                                            ' on another entity.
                                            bReturnVal = gActiveCAD.Last(glEhandle0)
                                            SetMirrorLineXData(glEhandle0)
                                            dpP0.X = CfHem.X
                                            ' The place-on-fold text sits on centre front, 2 above
                                            ' the hem.
                                            dpP0.Y = CfHem.Y + 2
                                            DrawPlaceOnFoldText(dpP0, gdRAngle)
                                            dpP1.X = 0
                                            ' A short mark SeamAll above the centre-front waist
                                            ' shows the waist allowance at the fold edge.
                                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                            DrawHemlineSeam(CfWaistPt, dpP1)
                                        Case 2, 4
                                            dpP0.X = CfHem.X
                                            dpP0.Y = CfWaistPt.Y
                                            AddLineBP(dpP0, CfHem)
                                    End Select
                                Case Else
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfWaistPt.Y
                                    DrawCF(dpP0, CfHem)
                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    SetMirrorLineXData(glEhandle0)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y + 2
                                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                                    dpP1.X = 0
                                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                    DrawHemlineSeam(CfWaistPt, dpP1)

                            End Select
                        End If
                        If udtSetting.SeamAll > 0 Then
                            ' With a box pleat the hem box reaches CfExtension + HemAllowance
                            ' below the hem, so it matches the lowered pleat hem end drawn above.
                            ' It is drawn only when the treatment text is "None".
                            If udtStyle.CFBoxPleat = True Then
                                If udtStyleText.HemlineTreatment = "None" Then
                                    dpP0.X = dPleat + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = dPleat + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + HemAllowance)
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - (udtSetting.CfExtension + HemAllowance)
                                    dpP1.X = dPleat + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + HemAllowance)
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                            Else
                                Select Case udtStyleText.LStyle
                                    Case "Straight Gored", "Flared Gored"
                                        Select Case udtStyle.NumGores
                                            Case 1, 3
                                                ' A treatment other than Godets makes the
                                                ' centre-front hem mark only CfExtension + SeamAll
                                                ' deep. Otherwise it is the full HemAllowance.
                                                If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                                    dpP1.X = 0
                                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + udtSetting.SeamAll)
                                                    DrawHemlineSeam(CfHem, dpP1)
                                                Else
                                                    dpP1.X = 0
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(CfHem, dpP1)
                                                End If
                                            Case 2, 4
                                                If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                                    ' Even gore counts have a seam at centre front, so
                                                    ' the hem box is set SeamAll to the right to cover
                                                    ' that seam's allowance.
                                                    dpP0.X = udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + udtSetting.SeamAll)
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                Else
                                                    dpP0.X = udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                    dpP0.X = udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = 0
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                End If
                                        End Select
                                    Case Else
                                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                            dpP1.X = 0
                                            dpP1.Y = CfHem.Y - (udtSetting.CfExtension + udtSetting.SeamAll)
                                            DrawHemlineSeam(CfHem, dpP1)
                                        Else
                                            dpP1.X = 0
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(CfHem, dpP1)
                                        End If
                                End Select

                            End If
                        End If
                    Case 1, 2, 7, 8, 14
                        'Top closures are front zipper and the lower closed by top of slit to front legline
                        dpP0.X = CfHem.X
                        ' The centre-front line is drawn first, then a rectangle FExtension wide
                        ' to its right from waist to hem.
                        dpP0.Y = CfWaistPt.Y
                        DrawCF(dpP0, CfHem)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        ' The hemline marking is used only when there is no treatment and HemShape
                        ' is 1. Every other case draws a plain line across the extension.
                        If udtStyleText.HemlineTreatment = "None" Then
                            Select Case udtStyle.HemShape
                                Case 1
                                    DrawHemline(CfHem, dpP1)
                                Case Else
                                    AddLineBP(CfHem, dpP1)
                            End Select
                        Else
                            AddLineBP(CfHem, dpP1)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                        'Added after class 1/13/2023->
                        If udtStyleText.HemShape = "Straight" Then
                            ' The hem box covers the extension plus SeamAll and is HemAllowance
                            ' deep. It is drawn only for a straight hem with no treatment and seam
                            ' allowances turned on.
                            If udtStyleText.HemlineTreatment = "None" Then
                                If udtSetting.SeamAll > 0 Then
                                    dpP0.X = FExtension + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - (HemAllowance)
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - (HemAllowance)
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - (HemAllowance)
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                            End If
                        End If
                        'Added after class 1/13/2023<<--

                    Case 3, 9, 10
                        'Left,Center: Front is zipper and back is fold closed
                        dpP0.X = CfHem.X
                        ' Centre front is drawn as a plain seam line here, not with DrawCF, and it
                        ' gets no fold tag.
                        dpP0.Y = CfWaistPt.Y
                        AddLineBP(dpP0, CfHem)

                        If udtStyleText.HemShape = "Straight" Then
                            If udtSetting.SeamAll > 0 Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - (HemAllowance)
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - (HemAllowance)
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - (HemAllowance)
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If

                        ' In the front routine, a kick pleat is drawn only for this closure group.
                        If udtStyle.FKickPleat = True Then
                            DrawFrontKickPleat(CbHem.Y)
                        End If
                    Case 13
                        'Side zipper
                        dpP0.X = CfHem.X
                        ' Unlike the other groups, the hemline marking and the hem box here do not
                        ' depend on HemShape or the hem treatment.
                        dpP0.Y = CfWaistPt.Y
                        DrawCF(dpP0, CfHem)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        DrawHemline(CfHem, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
        End Select

        ' A wrap with any edge other than straight gets a facing. It uses FSideHem and the
        ' FExtension worked out above.
        If udtStyleText.LStyle = "Wrap" And udtStyleText.SkirtWrapShape <> "Straight" Then SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
        ' Returns to the layer and colour the front is drawn on.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
    End Sub

    ''' <summary>
    ''' Sets the centre-front waist point. It starts at the origin, so any garment type or length
    ''' not matched below leaves the waist at (0, 0). The second Select runs after the first, so for
    ''' types 3, 16, 8, 18 and 14 its value wins.
    ''' </summary>
    Friend Sub GetDropSkirtCfWaistPt(ByRef CfWaistPt As Point2d)
        CfWaistPt.X = 0
        CfWaistPt.Y = 0

        Select Case udtStyle.ULength
            Case 1, 2, 3
                CfWaistPt.Y = udtSetting.FinLength
        End Select
        Select Case giGarmentType
            Case 3, 16
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                ' Worked example with HipDepth 8, RaiseWaist 1 and CfWaistDepth 2:
                                ' waist style 1 gives -7, style 2 raises the point to -5, and
                                ' style 3 lowers it to -9.
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                            Case 3
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                        End Select
                        ' Keeps the waist below the origin. A result of zero or above, including
                        ' the zero left when FWaistStyle is not 1 to 3, becomes -0.5.
                        If CfWaistPt.Y >= 0 Then
                            CfWaistPt.Y = -0.5
                        End If
                    Case 3
                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                CfWaistPt.Y = udtSetting.FinLength
                        End Select
                End Select
            Case 8, 18
                CfWaistPt.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
            Case 14
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        CfWaistPt.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
                    Case Else
                        CfWaistPt.Y = udtSetting.FinLength + If(udtStyleText.UStyle = "Empire Waist Dress", udtMeas.Cf / 4, If(udtStyleText.UStyle = "Drop Waist Dress", -udtSetting.HipDepth, 0))
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Centre-back edge for garment types 3 and 16, chosen by BClosure. It also sets LClosure from
    ''' UClosure in the same way as the front routine.
    ''' </summary>
    Friend Sub DressDropSkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dPleat As Double = 0.0

        Call GetExtensions(FExtension, BExtension)
        Call GetHemAllowance(HemAllowance)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyleText.LStyle
            ' Uses the same skip list as the front. These styles keep the centre-back waist point
            ' their caller passed in.
            Case "Stepped Yoke", "W Overlay", "Side Pleats", "Side Train" 'Added after class 2/1/2023
            Case Else
                Call GetDropSkirtCbWaistPt(CbWaistPt)
        End Select

        dPleat = udtSetting.PleatWidth
        'Determined from the first closure, would like to testers say 3 seams
        Select Case udtStyle.UClosure
            Case 11, 12
                udtStyle.LClosure = 4
            Case Else
                udtStyle.LClosure = udtStyle.UClosure
        End Select

        Select Case udtStyle.BClosure
            Case 0
                If udtStyle.CbBoxPleat = True Then
                    dpP0.X = -(gdBodyWidth + dPleat)
                    dpP0.Y = CbWaistPt.Y
                    dpP1.X = -(gdBodyWidth + dPleat)
                    dpP1.Y = CbHem.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -(gdBodyWidth + dPleat)
                    dpP1.Y = CbWaistPt.Y
                    AddLineBP(CbWaistPt, dpP1)
                    dpP1.X = -(gdBodyWidth + dPleat)
                    dpP1.Y = CbHem.Y - udtSetting.CbExtension
                    If udtStyle.HemlineTreatment > 0 Then
                        AddLineBP(CbHem, dpP1)
                    Else
                        DrawHemline(CbHem, dpP1)
                    End If
                End If

                Select Case udtStyleText.LStyle
                    Case "Gored", "Straight Gored", "Flared Gored"
                        Select Case udtStyle.NumGores
                            Case 1, 3
                                DrawCB(CbWaistPt, CbHem)
                                ' The mirror tag is set only without a box pleat. With a pleat,
                                ' the outer edge is the pleat line beyond centre back rather than
                                ' the centre-back line.
                                If udtStyle.CbBoxPleat = False Then

                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    SetMirrorLineXData(glEhandle0)
                                End If
                                dpP0.X = -(gdBodyWidth - 0.5)
                                dpP0.Y = CbHem.Y + 4
                                DrawPlaceOnFoldText(dpP0, gdRAngle)
                            Case 2, 4
                                AddLineBP(CbWaistPt, CbHem)
                        End Select
                    Case Else
                        DrawCB(CbWaistPt, CbHem)
                        If udtStyle.CbBoxPleat = False Then

                            bReturnVal = gActiveCAD.Last(glEhandle0)
                            SetMirrorLineXData(glEhandle0)
                        End If
                        dpP0.X = -(gdBodyWidth - 0.5)
                        dpP0.Y = CbHem.Y + 4
                        DrawPlaceOnFoldText(dpP0, gdRAngle)
                End Select

                If udtSetting.SeamAll > 0 Then
                    If udtStyle.CbBoxPleat = True Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            dpP0.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                            dpP0.Y = CbHem.Y
                            dpP1.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                            dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                            dpP1.X = -(gdBodyWidth + dPleat + udtSetting.SeamAll)
                            dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    Else
                        Select Case udtStyleText.LStyle
                            Case "Gored", "Straight Gored", "Flared Gored"
                                Select Case udtStyle.NumGores
                                    Case 1, 3
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        DrawHemlineSeam(CbWaistPt, dpP1)
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            DrawHemlineSeam(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                    Case 2, 4
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            DrawHemlineSeam(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y - HemAllowance
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                End Select
                            Case Else
                                If Not udtStyle.TrainStyle = 1 Then
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    DrawHemlineSeam(CbWaistPt, dpP1)
                                    If udtStyle.HemlineTreatment > 0 Then
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                        DrawHemlineSeam(dpP0, dpP1)
                                    Else
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If
                                End If
                        End Select

                    End If
                End If
            Case 1
                'Use 3 seam pattern and cut on train
                If Not udtStyle.TrainStyle = 1 Then
                    ' With a cut-on train, neither the centre-back line nor the hem box is drawn,
                    ' but the kick pleat still is.
                    AddLineBP(CbWaistPt, CbHem)
                End If
                If udtStyle.BKickPleat = True Then
                    DrawBackKickPleat(CbHem.Y)
                End If
                If Not udtStyle.TrainStyle = 1 Then

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
            Case 3, 4
                DrawCB(CbWaistPt, CbHem)
                ' Closures 3 and 4 add an extension rectangle BExtension wide to the left of
                ' centre back. The hemline runs across it to centre back.
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbWaistPt.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbWaistPt.Y
                dpP1.X = CbHem.X
                dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                DrawHemline(dpP0, CbHem)
                If udtSetting.SeamAll > 0 Then
                    ' Worked example: BExtension 1.5 and SeamAll 0.625 put the box edge 2.125 left
                    ' of centre back, HemAllowance deep.
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        ' Returns to the layer and colour the back is drawn on, as the front seams do; GetLayer's
        ' back for a dress is the bodice's 104.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
    End Sub

    ''' <summary>
    ''' Sets the centre-back waist point. X is always -gdBodyWidth. Y is not reset, so a type or
    ''' length not matched below keeps whatever Y the caller's point already held.
    ''' </summary>
    Friend Sub GetDropSkirtCbWaistPt(ByRef CbWaistPt As Point2d)
        CbWaistPt.X = -gdBodyWidth

        Select Case giGarmentType
            Case 3, 16
                Select Case udtStyle.ULength
                    Case 1, 2
                        CbWaistPt.Y = udtSetting.FinLength
                    Case 3
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                End Select
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                CbWaistPt.Y = udtSetting.FinLength
                        End Select
                    Case 3
                        Call GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 4
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
                            Case 3
                                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
                        End Select
                        ' Same clamp as the front: a waist at or above zero becomes -0.5. An
                        ' unmatched BWaistStyle keeps the earlier Y and is clamped only if that Y
                        ' is not negative.
                        If CbWaistPt.Y >= 0 Then
                            CbWaistPt.Y = -0.5
                        End If
                End Select
            Case 8, 18
                CbWaistPt.Y = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
            Case 14
                CbWaistPt.Y = udtSetting.FinLength + If(udtStyleText.UStyle = "Empire Waist Dress", udtMeas.Cf / 4, If(udtStyleText.UStyle = "Drop Waist Dress", -udtSetting.HipDepth, 0))
        End Select
    End Sub

End Module
