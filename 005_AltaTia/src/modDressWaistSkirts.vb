' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDressWaistSkirts

    Private dpP0 As New Point2d, _
            dpP1 As New Point2d, _
            dpP2 As New Point2d, _
            FUDartPoint As New Point2d, _
            FLDartPoint As New Point2d, _
            SidePanelHem As New Point2d, _
            SideBackHem As New Point2d, _
            BSidePivot As New Point2d, _
            FPanelHem As New Point2d, _
            BPanelHem As New Point2d, _
            SideFrontHem As New Point2d, _
            SideFrontHip As New Point2d, _
            FSidePivot As New Point2d, _
            CenterPivot As New Point2d, _
            FCenterHem As New Point2d, _
            BCenterHem As New Point2d, _
            WaistLeftDart As New Point2d, _
            WaistRightDart As New Point2d, _
            DartPoint As New Point2d, _
            LDartPoint As New Point2d, _
            RDartPoint As New Point2d, _
            FSideWaist As New Point2d, _
            BSideWaist As New Point2d
    Private FWaist As Double, _
            BWaist As Double, _
            FHip As Double, _
            BHip As Double, _
            FinLength As Double, _
            CfWaistPt As New Point2d, _
            CbWaistPt As New Point2d, _
            CfHem As New Point2d, _
            CbHem As New Point2d, _
            dAngle As Double, _
            LegLength As Double, _
            FSideHip As New Point2d, _
            FSideHem As New Point2d, _
            BSideHip As New Point2d, _
            BSideHem As New Point2d
    Private colLayerColor As Color
    Private iLayerNum As Integer = -1

    Friend Sub WaistLengthSkirtStraight()
        Dim FBoxPleatDepth As Double, _
                BBoxPleatDepth As Double

        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        FBoxPleatDepth = GetFrontWaistDartWidth(FWaist, FHip)
        ' The dart widths become extra width at the side waist. With gdFStWaistLen 7, a width of 1
        ' and two front darts, the front side waist sits at X = -9.
        BBoxPleatDepth = GetBackWaistDartWidth(BWaist, BHip)

        '--- Waist to Finished lengths lengths
        FSideWaist.X = -(gdFStWaistLen + FBoxPleatDepth * udtStyle.NumFWaistDarts)
        ' The back side is measured from center back at -gdBodyWidth, so adding the dart width
        ' moves it toward positive X. Both pieces widen by their dart allowance.
        BSideWaist.X = -(gdBodyWidth - gdBStWaistLen - BBoxPleatDepth * udtStyle.NumBWaistDarts)
        FinLength = udtSetting.FinLength

        '----- Define waist and hem for Front
        CfWaistPt.X = 0.0
        CfWaistPt.Y = FinLength
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.CfExtension

        '--- Get side front of skirt
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = FSideWaist.X
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
        ' Sweep 3 pulls the side hem 1 toward center front, tapering the side seam below the hip.
        ' Any other value keeps it straight down.
        If udtStyle.HemlineSweep = 3 Then
            FSideHem.X = FSideHip.X + 1.0
        Else
            FSideHem.X = FSideHip.X
        End If
        FSideHem.Y = CfHem.Y

        '--- Output front seams
        GetLayer(iLayerNum, colLayerColor, 1)
        ' Called right after GetLayer, so it receives this piece's layer number and colour.
        SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        '--- Draw waist darts on front
        If udtStyle.NumFTorsoDarts > 0 Then
            JumpsuitFrontWaistDarts(CfWaistPt)
        End If

        '--- Draw Front Side of Straight Skirt
        AddLineBP(CfWaistPt, FSideWaist)
        ' Marks hip level on the side seam, HipDepth down the line from side waist to side hem.
        Locate(FSideWaist, FSideHem, udtSetting.HipDepth, dpP0)
        FilledRectangleMarking(dpP0)
        If udtStyle.SsBoxPleat Then
            ' With a box pleat the side line stops at the hip, and the pleat routine draws from
            ' the waist to the hem.
            AddLineBP(FSideWaist, FSideHip)
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If

        '--- Draw the hem
        Select Case udtStyle.TrainStyle
            ' Train style 1 gets a cut-on train. Every other value goes through the shared hem
            ' shapes.
            Case 1
                CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else
                SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            ' Seam allowance is added only after the whole outline is drawn, and only when SeamAll
            ' is positive. Piece id 108 is the same id used for this piece's label.
            AddSeams(108, colLFront, False)
        End If

        '--- Output piece name
        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y - 4.0
        ' DrawStyleText and DrawText take the label from gsPieceName, so it is set right before
        ' each call.
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, 108)

        '----- Define waist and hem for Back
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.CbExtension

        '--- Get side back of skirt
        BSideWaist.Y = CbWaistPt.Y
        BSideHip.X = BSideWaist.X
        BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
        ' The back uses -1 for the same taper, since inward here means toward center back.
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1.0
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = CbHem.Y

        '--- Output back seams
        GetLayer(iLayerNum, colLayerColor, 2)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        '--- Draw waist darts on back
        If udtStyle.NumBTorsoDarts > 0 Then
            JumpsuitBackWaistDarts(CbWaistPt)
        End If

        '--- Draw the Back Side
        AddLineBP(CbWaistPt, BSideWaist)
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
        FilledRectangleMarking(dpP0)
        If udtStyle.SsBoxPleat Then
            AddLineBP(BSideWaist, BSideHip)
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If

        '--- Draw the hem
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        '--- Draw seated figure
        If udtMeas.SeatedFigure Then
            DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
        End If

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(112, colLBack, True)
        End If

        '--- Output piece name
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '--- Separate the two pieces
        dpP0.X = -10.0
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Flared skirt. Each side seam is swung out by the angle that gives HemFlare at the hem. Front
    ''' and back use opposite signs because the back runs the other way from its center.
    ''' </summary>
    Friend Sub WaistLengthSkirtFlared()
        Dim fLeg As Double

        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        '--- Waist to Finished lengths lengths
        FSideWaist.X = -gdFStWaistLen
        BSideWaist.X = -(gdBodyWidth - gdBStWaistLen)
        FinLength = udtSetting.FinLength

        '----- Define waist and hem for Front
        CfWaistPt.X = 0.0
        CfWaistPt.Y = FinLength
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.CfExtension

        '--- Get side front of skirt
        FSideWaist.Y = CfWaistPt.Y
        ' The flared side is placed from the hip measure, not the side waist length.
        FSideHip.X = -FHip
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
        FSideHem.X = FSideHip.X
        FSideHem.Y = CfHem.Y

        '--- Output front seams
        GetLayer(iLayerNum, colLayerColor, 1)
        SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        '--- Draw Front Side of Skirt
        AddLineBP(CfWaistPt, FSideWaist)
        ' Angle for HemFlare along this side. LinePt only sets the direction, using the
        ' hip-to-waist length. Locate then puts the hem FinLength from the side waist along that
        ' line.
        fLeg = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(FSideHip, FSideWaist)
        LinePt(FSideWaist, FSideHip, LegLength, -fLeg, FSideHem)
        Locate(FSideWaist, FSideHem, udtSetting.FinLength, FSideHem)
        AddLineBP(FSideWaist, FSideHem)
        '--- Draw up the marking line for the box pleat
        Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)
        FilledRectangleMarking(FSideHip)

        '--- Draw seated figure
        If udtMeas.SeatedFigure Then
            DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
        End If

        '----- Draw the hem line
        dpP1.X = CfHem.X - 0.25
        dpP1.Y = CfHem.Y
        '--- Draw the flare of the hemline
        DrawHemlineCurve(CfHem, dpP1, FSideHem)
        ' The arc length plus gdFHemlineExt is stored in gdFHemline.
        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

        '--- Add hemline extension if any and seams all around
        If udtSetting.SeamAll > 0.0 Then
            ' The hemline extension is drawn only when seams are on, and before AddSeams.
            DrawFlaredFrontHemline(FSideWaist, FSideHem, CfHem)
            AddSeams(108, colLFront, False)
        End If

        '--- Output piece name
        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y - 4.0
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, 108)

        '----- Define waist and hem for Back
        GetLayer(iLayerNum, colLayerColor, 2)
        fLeg = 0.0
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.CbExtension

        '--- Get side back of skirt
        BSideWaist.Y = CbWaistPt.Y
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y

        '--- Output back seams
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        '--- Draw the Back Side
        AddLineBP(CbWaistPt, BSideWaist)
        fLeg = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(BSideWaist, BSideHip)
        LinePt(BSideWaist, BSideHip, LegLength, fLeg, BSideHem)
        Locate(BSideWaist, BSideHem, udtSetting.FinLength, BSideHem)
        AddLineBP(BSideWaist, BSideHem)
        '--- Draw up the marking line for the box pleat
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
        FilledRectangleMarking(dpP0)

        '----- Draw the hem line
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        '--- Draw the flare of the hemline
        DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        '--- Add hemline extension if any
        If udtSetting.SeamAll > 0.0 Then
            DrawFlaredBackHemline(BSideWaist, BSideHem, CbHem)
        End If

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(112, colLBack, False)
        End If

        '--- Output piece name
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '--- Separate the two pieces
        dpP0.X = -((udtSetting.HemFlare * 4))
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Six-gore flared front. Center front (108) and side front (109) meet at a seam through the
    ''' bust point. This routine does not assign FSideWaist.X, so it must already be set.
    ''' </summary>
    Friend Sub WaistLengthSkirtFlaredGoredFront()
        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            FinLength = udtSetting.FinLength

            '----- Define waist and hem for Front
            CfWaistPt.X = 0.0
            CfWaistPt.Y = FinLength
            CfHem.X = 0.0
            CfHem.Y = -udtSetting.CfExtension

            '--- Get side front of skirt
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y

            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' Both gore edges start at one waist point, so the seam has no dart intake. Style 1 or
            ' less places that point directly at X = -BustPoint.
            If udtStyle.FWaistStyle > 1 Then
                '--- Draw the right waist dart centered at bust point
                Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                WaistLeftDart.X = WaistRightDart.X
                WaistLeftDart.Y = WaistRightDart.Y
            Else
                '--- Draw the right waist dart center at bust point from CF
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                '--- Draw the left waist dart center at bust point from CF
                WaistLeftDart.X = -udtMeas.BustPoint
                WaistLeftDart.Y = CfWaistPt.Y
            End If
            ' Half the flare goes to each edge. The center gore swings by -dAngle and the side
            ' gore by +dAngle, so the seam opens by the full HemFlare at the hem.
            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y

            '--- Calculate the flare angle
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2.0)

            '--- Draw the Center
            AddLineBP(CfWaistPt, WaistRightDart)
            FilledCircleMarking(WaistRightDart)
            ' FlareDepth 0 pivots at the waist. Otherwise the seam runs straight down FlareDepth
            ' before it flares.
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(WaistRightDart, FCenterHem)
            Else
                '--- Draw up a line to the flare depth
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                LinePt(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(CenterPivot, FCenterHem)
            End If

            '----- Draw the hem line
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            '--- Draw the flare of the hemline
            DrawHemlineCurve(CfHem, dpP0, FCenterHem)
            ' This is the center gore arc only. The side gore arc and the extension are added
            ' below.
            gdFHemline = LENGTHOFARC(CfHem, dpP0, FCenterHem)

            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(WaistLeftDart, FSideWaist)
            FilledRectangleMarking(FSideWaist)

            '--- Draw the Side
            FilledCircleMarking(WaistLeftDart)
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                '--- Pivot at the waist
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(WaistLeftDart, SideFrontHem)
            Else
                '--- Pivot at the flare depth up the side
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(FSidePivot, SideFrontHem)
            End If


            '--- Move the side up to the hem
            If udtSetting.FlareDepth = 0 Then
                '--- Pivot at the waist
                FSidePivot.X = FSideWaist.X
                ' With FlareDepth 0 the hip line is rotated, and Locate puts the hem FinLength
                ' from the side waist. The other branch swings the existing hem point and does not
                ' re-measure.
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHip)
                LinePt(FSidePivot, FSideHip, LegLength, -dAngle, FSideHem)
                Locate(FSideWaist, FSideHem, udtSetting.FinLength, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            Else
                '--- Pivot at the flare depth up the side
                FSidePivot.X = FSideWaist.X
                ' The side pivot takes the center pivot height, so every seam starts to flare at
                ' the same level.
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            End If

            '----- Draw the hem line
            dpP0.X = WaistRightDart.X
            dpP0.Y = CfHem.Y
            '--- Draw the flare of the hemline
            DrawHemlineCurve(FSideHem, dpP0, SideFrontHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FSideHem, dpP0, SideFrontHem) + gdFHemlineExt
            '--- Add hemline extension if any
            If udtSetting.SeamAll > 0.0 Then
                DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, _
                                            FSideHip, FCenterHem, SideFrontHem, _
                                            FSideHem, CfHem.Y)
            End If

            If udtSetting.SeamAll > 0.0 Then
                AddSeams(108, colLFront, True)
                AddSeams(109, colLSFront, True)
            End If

            '--- Output center front piece name
            dpP0.X = -3.0
            dpP0.Y = FSideHem.Y + 2.0
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)

            '--- Output side front piece name
            dpP0.X = FSideHip.X + 1.0
            dpP0.Y = FSideHem.Y + 2.0
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 109)

            '--- Separate the two pieces
            dpP0.X = -2.5 * udtSetting.HemFlare
            dpP0.Y = 0.0
            SeparatePieces(109, dpP0)

            ' The back runs inside this Try, so its exceptions are caught and reported here.
            Call WaistLengthSkirtFlaredGoredBack()
        Catch ex As Exception
            Dim strMethodName As String
            ' GetCurrentMethod names this routine even when the exception came from the back call.
            strMethodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strMethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ten-gore flared front in three pieces: center front (108) to the bust point, panel (109) to
    ''' WaistLeftDart, and side (110). FSideWaist.X must already be set.
    ''' </summary>
    Friend Sub WaistLengthSkirtFlaredTenGoredFront()
        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            FinLength = udtSetting.FinLength

            '----- Define waist and hem for Front
            CfWaistPt.X = 0.0
            CfWaistPt.Y = FinLength
            CfHem.X = 0.0
            CfHem.Y = -udtSetting.CfExtension

            '--- Get side front of skirt
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1.0
            Else
                FSideHem.X = FSideHip.X
            End If
            FSideHem.Y = CfHem.Y

            If udtStyle.FWaistStyle > 1 Then
                '--- Draw the right waist dart centered at bust point
                Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                ' The second seam sits halfway between the bust-point seam and the side. A waist
                ' of 8 and BustPoint 3.5 put it 2.25 from the side waist.
                LegLength = (LegLength - udtMeas.BustPoint) / 2.0
                Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)
            Else
                '--- Draw the right waist dart center at bust point from CF
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                '--- Draw the left waist dart center halfway to the side
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength = LegLength - udtMeas.BustPoint
                WaistLeftDart.X = FSideWaist.X + LegLength / 2.0
                WaistLeftDart.Y = CfWaistPt.Y
            End If
            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y
            FPanelHem.X = WaistLeftDart.X
            FPanelHem.Y = CfHem.Y

            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            '--- Calculate the flare angle
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2.0)

            '--- Draw the Center
            AddLineBP(CfWaistPt, WaistRightDart)
            '--- Draw the flare of the hemline
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(WaistRightDart, FCenterHem)
            Else
                '--- Draw up a line to the flare depth
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                LinePt(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(CenterPivot, FCenterHem)
            End If

            '----- Draw the hem line
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            '--- Draw the flare of the hemline
            DrawHemlineCurve(CfHem, dpP0, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP0, FCenterHem)

            '--- Draw the Princess Panel
            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(WaistLeftDart, WaistRightDart)

            '--- Draw the flare of the hemline
            SideFrontHip.X = WaistRightDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                '--- Pivot at the waist
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, SideFrontHip)
                LinePt(WaistRightDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(WaistRightDart, SideFrontHem)
            Else
                '--- Pivot at the flare depth up the side
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(FSidePivot, SideFrontHem)
            End If

            If udtSetting.FlareDepth = 0 Then
                '--- Pivot at the waist
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                LinePt(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(FSidePivot, FPanelHem)
            Else
                '--- Pivot at the flare depth up the side
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                LinePt(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(FSidePivot, FPanelHem)
            End If

            '----- Draw the hem line
            dpP0.X = WaistRightDart.X
            dpP0.Y = CfHem.Y
            '--- Draw the flare of the hemline
            DrawHemlineCurve(FPanelHem, dpP0, SideFrontHem)
            gdFHemline += LENGTHOFARC(FPanelHem, dpP0, SideFrontHem)

            GetLayer(iLayerNum, colLayerColor, 5)
            AddLineBP(WaistLeftDart, FSideWaist)

            '--- Draw the flare of the hemline
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                '--- Pivot at the waist
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, SidePanelHem)
                AddLineBP(WaistLeftDart, SidePanelHem)
            Else
                '--- Pivot at the flare depth up the side
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SidePanelHem)
                AddLineBP(FSidePivot, SidePanelHem)
            End If


            '--- Move the side up to the hem
            If udtSetting.FlareDepth = 0 Then
                '--- Pivot at the waist
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            Else
                '--- Pivot at the flare depth up the side
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            End If

            '----- Draw the hem line
            dpP0.X = WaistLeftDart.X
            dpP0.Y = CfHem.Y
            '--- Draw the flare of the hemline
            DrawHemlineCurve(FSideHem, dpP0, SidePanelHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FSideHem, dpP0, SidePanelHem) + gdFHemlineExt

            '--- Add hemline extension if any
            If udtSetting.SeamAll > 0.0 Then
                DrawFlaredPrincessPanelFrontHemline(CfHem, WaistRightDart, WaistRightDart, _
                                                    FSideWaist, WaistLeftDart, _
                                                    FCenterHem, SideFrontHem, _
                                                    FSideHem, FPanelHem, SidePanelHem, 0)
            End If

            '--- Add seams all around
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(108, colLFront, True)
                AddSeams(109, colLSFront, True)
                AddSeams(110, colLSSFront, True)
            End If

            '--- Output center front piece name
            dpP0.X = -3.0
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)
            '--- Output princess panel front piece name
            dpP0.X = WaistLeftDart.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Skirt Center Front"
            DrawText(dpP0, 109)

            '--- Output side front piece name
            dpP0.X = FSideHip.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 110)

            '--- Separate the pieces
            dpP0.X = -2.5 * udtSetting.HemFlare
            dpP0.Y = 0.0
            SeparatePieces(109, dpP0)
            dpP0.X = -4.5 * udtSetting.HemFlare
            dpP0.Y = 0.0
            SeparatePieces(110, dpP0)

            ' Back exceptions are also caught by this Try and reported under this routine's name.
            Call WaistLengthSkirtFlaredTenGoredBack()
        Catch ex As Exception
            Dim strMethodName As String
            strMethodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Princess front. The center front piece (108) runs from CF to the upper dart point's X, and
    ''' the side front (109) runs from there to the side. Ends by drawing the back.
    ''' </summary>
    Friend Sub WaistLengthSkirtPrincessFront()
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        '--- Waist to Finished lengths lengths
        FSideWaist.X = -gdFStWaistLen
        BSideWaist.X = -(gdBodyWidth - gdBStWaistLen)
        FinLength = udtSetting.FinLength
        '----- Define waist and hem for Front
        CfWaistPt.X = 0.0
        CfWaistPt.Y = FinLength
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.CfExtension

        '--- Get side front of skirt
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = FSideWaist.X
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
        If udtStyle.HemlineSweep = 3 Then
            FSideHem.X = FSideHip.X + 1.0
        Else
            FSideHem.X = FSideHip.X
        End If
        FSideHem.Y = CfHem.Y

        '--- Output front seams
        GetLayer(iLayerNum, colLayerColor, 1)
        SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        FCenterHem.X = FUDartPoint.X
        FCenterHem.Y = CfHem.Y
        WaistRightDart.X = FUDartPoint.X
        WaistRightDart.Y = CfWaistPt.Y
        ' This seam line is drawn on layer 1 here and again on layer 7 below, so each piece has
        ' its own edge.
        AddLineBP(WaistRightDart, FCenterHem)
        AddLineBP(CfWaistPt, WaistRightDart)

        '--- Output piece name
        dpP0.X = FUDartPoint.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)

        '--- Draw Front Side of Skirt
        GetLayer(iLayerNum, colLayerColor, 7)
        AddLineBP(WaistRightDart, FCenterHem)
        If udtStyle.SsBoxPleat Then
            AddLineBP(FSideHip, FSideWaist)
            DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)

        End If
        '--- Draw up the marking line for the box pleat
        Locate(FSideWaist, FSideHem, udtSetting.HipDepth, dpP0)
        FilledRectangleMarking(dpP0)
        AddLineBP(WaistRightDart, FSideWaist)
        '--- Draw the hem
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
            Case Else
                SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, _
                                            WaistLeftDart, WaistRightDart, _
                                                    FSideHip, FSideHem)
        End Select
        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(108, colLFront, False)
        End If

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(109, colLSFront, False)
        End If

        '--- Output piece name
        dpP0.X = FSideWaist.X + 1.0
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, 109)

        '--- Separate the two pieces
        dpP0.X = -3.0
        dpP0.Y = 0.0
        SeparatePieces(109, dpP0)
        '-----Call Princess Back sub
        WaistLengthSkirtPrincessBack()

    End Sub

    ''' <summary>
    ''' Ten-gore front with straight gores in three pieces (108, 109, 110).
    ''' </summary>
    Friend Sub WaistLengthSkirtTenGoredFront()
        '--- Waist to Finished lengths lengths
        FSideWaist.X = -gdFStWaistLen
        BSideWaist.X = -(gdBodyWidth - gdBStWaistLen)
        FinLength = udtSetting.FinLength
        '----- Define waist and hem for Front
        CfWaistPt.X = 0.0
        CfWaistPt.Y = FinLength
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.CfExtension

        '--- Get side front of skirt
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = FSideWaist.X
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
        If udtStyle.HemlineSweep = 3 Then
            FSideHem.X = FSideHip.X + 1.0
        Else
            FSideHem.X = FSideHip.X
        End If
        FSideHem.Y = CfHem.Y

        '--- Draw the waist darts on the waist seam
        If udtStyle.FWaistStyle > 1 Then
            '--- Draw the right waist dart centered at bust point
            Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength = (LegLength - udtMeas.BustPoint) / 2.0
            Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)
        Else
            '--- Draw the right waist dart center at bust point from CF
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            '--- Draw the left waist dart center halfway to the side
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength = LegLength - udtMeas.BustPoint
            WaistLeftDart.X = FSideWaist.X + LegLength / 2.0
            WaistLeftDart.Y = CfWaistPt.Y
        End If

        '--- The NEW hem details
        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y
        FPanelHem.X = WaistLeftDart.X
        FPanelHem.Y = CfHem.Y

        '--- Output front seams
        GetLayer(iLayerNum, colLayerColor, 1)
        SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        '--- Draw the Center
        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y
        AddLineBP(dpP0, WaistRightDart)

        '--- Output piece name
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)

        '--- Draw the Princess Panel
        GetLayer(iLayerNum, colLayerColor, 7)
        AddLineBP(WaistRightDart, WaistLeftDart)
        '--- Output princess panel front piece name
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Center Front"
        DrawText(dpP0, 109)

        '--- Draw the Side
        GetLayer(iLayerNum, colLayerColor, 5)
        AddLineBP(WaistLeftDart, FSideWaist)
        If udtStyle.SsBoxPleat Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If
        '--- Output side front piece name
        dpP0.X = FSideWaist.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, 110)

        '--- Draw the hem
        SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, _
                                         WaistRightDart, WaistRightDart, _
                                         WaistLeftDart, WaistLeftDart, _
                                         WaistRightDart, WaistLeftDart, _
                                         FSideHip, FSideHem)

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(108, colLFront, False)
        End If

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(109, colLSFront, False)
        End If


        If udtSetting.SeamAll > 0.0 Then
            AddSeams(110, colLSSFront, False)
        End If

        '--- Separate the pieces
        dpP0.X = -6.0
        dpP0.Y = 0.0
        SeparatePieces(109, dpP0)
        dpP0.X = -9.0
        dpP0.Y = 0.0
        SeparatePieces(110, dpP0)

        Call WaistLengthSkirtTenGoredBack()

    End Sub

    ''' <summary>
    ''' One rectangular knife-pleat panel, cut 4 times or 2 on the fold, covering front and back.
    ''' </summary>
    Friend Sub WaistLengthKnifePleatedSkirt()
        Dim PleatDartAdjust As Double, _
            iNumDarts As Integer, _
            RealPleatWidth As Double, _
            TotalPatternWidth As Double, _
            RNotchPosition As New Point2d, _
            CircleCenter As Double, _
            StylePosition As Double

        ' FSideWaist.X is reused below as the average of the front and back side waist lengths, a
        ' positive width.
        GetLayer(iLayerNum, colLayerColor, 1)

        '--- Intialize variables
        FSideWaist.X = (gdFStWaistLen + gdBStWaistLen) / 2.0

        StylePosition = udtSetting.FinLength
        ' Interior pleats per panel are a quarter of the total pleats minus one, so 16 pleats
        ' gives 3. CInt rounds halves to even, so both 10 and 14 give 2. With 4 pleats or fewer
        ' the count is 0 or less and the loop draws no pleats.
        iNumDarts = CInt(udtStyle.NumPleats / 4.0 - 1.0)
        RealPleatWidth = udtSetting.PleatWidth
        PleatDartAdjust = FSideWaist.X / iNumDarts
        ' Waist width plus one pleat width for each gap: 8 + (3 + 1) * 2 = 16.
        TotalPatternWidth = FSideWaist.X + (iNumDarts + 1) * RealPleatWidth

        '----- Draw left side
        dpP0.X = 0.0
        dpP0.Y = StylePosition
        dpP1.X = 0.0
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        '----- Draw the Top
        dpP0.X = 0.0
        dpP0.Y = StylePosition
        dpP1.X = TotalPatternWidth
        dpP1.Y = StylePosition
        AddLineBP(dpP0, dpP1)
        '----- Draw right side
        dpP0.X = TotalPatternWidth
        dpP0.Y = StylePosition
        dpP1.X = TotalPatternWidth
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        'Fold The Fabric Here'
        dpP0.X = TotalPatternWidth
        dpP0.Y = 0.0
        dpP1.X = 0.0
        dpP1.Y = 0.0
        ' The Y = 0 edge is drawn as a hemline. The hem allowance goes below it.
        DrawHemline(dpP0, dpP1)

        '----- Draw Left Waist side
        dpP0.X = udtSetting.PleatWidth / 2.0
        dpP0.Y = 0.0
        dpP1.X = udtSetting.PleatWidth / 2.0
        dpP1.Y = StylePosition
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = TotalPatternWidth - udtSetting.PleatWidth / 2.0
        dpP0.Y = StylePosition
        dpP1.X = TotalPatternWidth - udtSetting.PleatWidth / 2.0
        dpP1.Y = 0.0

        DrawDartLeg(dpP0, dpP1)

        ' Pleat spacing splits the width into iNumDarts + 1 equal parts, 16 / 4 = 4 in the example
        ' above.
        RNotchPosition.X = TotalPatternWidth / (iNumDarts + 1)
        RNotchPosition.Y = StylePosition

        ' CircleCenter starts at 0, so pleat k is centred at k times the spacing (4, 8, 12) with a
        ' leg half a pleat width either side.
        For LoopIndex As Integer = 1 To iNumDarts
            '--- Draw Knife Pleat
            dpP0.X = RNotchPosition.X + CircleCenter
            dpP0.Y = StylePosition
            dpP1.X = RNotchPosition.X + CircleCenter
            dpP1.Y = 0.0
            DrawPleatCenter(dpP0, dpP1)
            '--- Draw Pleat Legs
            dpP0.X = RNotchPosition.X - udtSetting.PleatWidth / 2.0 + CircleCenter
            dpP0.Y = StylePosition
            dpP1.X = RNotchPosition.X - udtSetting.PleatWidth / 2.0 + CircleCenter
            dpP1.Y = 0.0
            DrawDartLeg(dpP0, dpP1)
            dpP0.X = RNotchPosition.X + udtSetting.PleatWidth / 2.0 + CircleCenter
            dpP0.Y = StylePosition
            dpP1.X = RNotchPosition.X + udtSetting.PleatWidth / 2.0 + CircleCenter
            dpP1.Y = 0.0
            DrawDartLeg(dpP0, dpP1)

            CircleCenter += TotalPatternWidth / (iNumDarts + 1)
        Next LoopIndex

        '--- Draw seams all around
        If udtSetting.SeamAll > 0.0 Then
            ' The allowance rectangle sits SeamAll out at the top and sides and HemWidth below the
            ' Y = 0 line.
            dpP0.X = -udtSetting.SeamAll
            dpP0.Y = StylePosition + udtSetting.SeamAll
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            AddLineBP(dpP0, dpP1)
            dpP0.X = -udtSetting.SeamAll
            dpP0.Y = StylePosition + udtSetting.SeamAll
            dpP1.X = TotalPatternWidth + udtSetting.SeamAll
            dpP1.Y = StylePosition + udtSetting.SeamAll
            AddLineBP(dpP0, dpP1)
            dpP0.X = TotalPatternWidth + udtSetting.SeamAll
            dpP0.Y = StylePosition + udtSetting.SeamAll
            dpP1.X = TotalPatternWidth + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            AddLineBP(dpP0, dpP1)
            dpP0.X = TotalPatternWidth + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            AddLineBP(dpP0, dpP1)
        End If

        '--- Output piece name
        dpP0.X = 10.0
        dpP0.Y = StylePosition - 10.0
        gsPieceName = "Skirt Front/Back"
        DrawStyleText(dpP0, 108)

        ' The second label line goes 0.375 below the first.
        dpP0.Y = dpP0.Y - 0.375
        gsPieceName = "Cut 4 or Cut 2 on Fold"
        DrawTextToAngle(dpP0, 0.0)

    End Sub

    ''' <summary>
    ''' Six-gore flared back. It mirrors the front, with the dAngle signs swapped, and reads
    ''' FinLength from the front. It does not assign BSideWaist.X.
    ''' </summary>
    Friend Sub WaistLengthSkirtFlaredGoredBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        '----- Define waist and hem for Back
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.CbExtension

        '--- Get side back of skirt
        BSideWaist.Y = CbWaistPt.Y
        BSideHip.X = BSideWaist.X
        BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth

        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1.0
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = CbHem.Y

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        If udtStyle.BWaistStyle > 1 Then
            '--- Draw the right waist dart at the back torso dart position
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            '--- Draw the left waist dart center at the back torso dart position
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            '--- Draw the right waist dart center at the back torso dart position
            WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistRightDart.Y = CbWaistPt.Y
        End If
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y


        '--- Calculate the flare angle
        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2.0)
        '--- Draw the Center
        AddLineBP(CbWaistPt, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(BCenterHem, WaistLeftDart)
        Else
            '--- Draw up a line to the flare depth
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            LinePt(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(WaistLeftDart, CenterPivot)
            AddLineBP(BCenterHem, CenterPivot)
        End If

        '----- Draw the hem line
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        '--- Draw the flare of the hemline
        DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        ' gdHemLength holds the center back arc until the side arc is added into gdBHemline.
        gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)

        '--- Draw the Side
        GetLayer(iLayerNum, colLayerColor, 8)
        SideBackHem.X = WaistRightDart.X
        SideBackHem.Y = CbHem.Y
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)
        If udtSetting.FlareDepth = 0 Then
            '--- Pivot at the waist
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, SideBackHem)
            LinePt(WaistRightDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(WaistRightDart, SideBackHem)
        Else
            '--- Pivot at the flare depth up the side
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            LinePt(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BSidePivot, SideBackHem)
        End If


        '--- Move the side up to the hem
        If udtSetting.FlareDepth = 0 Then
            '--- Pivot at the waist
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHip)
            LinePt(BSidePivot, BSideHip, LegLength, dAngle, BSideHem)
            Locate(BSideWaist, BSideHem, udtSetting.FinLength, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            '--- Pivot at the flare depth up the side
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        End If

        '----- Draw the hem line
        dpP1.X = SideBackHem.X + 3.0
        dpP1.Y = SideBackHem.Y - 0.25
        '--- Draw the flare of the hemline
        DrawHemlineCurve(BSideHem, dpP1, SideBackHem)
        gdBHemline = LENGTHOFARC(BSideHem, dpP1, SideBackHem) + gdHemLength + gdBHemlineExt

        '--- Add hemline extension if any
        If udtSetting.SeamAll > 0.0 Then
            DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, _
                                       BSideHip, BCenterHem, SideBackHem, _
                                       BSideHem, CbHem.Y)
        End If

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(112, colLBack, True)
            AddSeams(113, colLSBack, True)
        End If

        '--- Output side back piece name
        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        '--- Output back piece name
        dpP0.X = -(gdBodyWidth - 1.0)
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '--- Separate the two pieces
        dpP0.X = -(6 * udtSetting.HemFlare)
        dpP0.Y = 0.0
        SeparatePieces(113, dpP0)
        dpP0.X = -(9 * udtSetting.HemFlare)
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Reads FinLength, CfWaistPt.Y and CfHem.Y from the front routine. It does not set
    ''' BSideWaist.X.
    ''' </summary>
    Friend Sub WaistLengthSkirtFlaredTenGoredBack()
        '----- Define waist and hem for Back
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.CbExtension

        '--- Get side back of skirt
        BSideWaist.Y = CbWaistPt.Y

        BSideHip.X = BSideWaist.X
        BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth

        BCenterHem.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition) 'WaistLeftDart.X from the center back
        BCenterHem.Y = CbHem.Y
        BSideHem.X = BSideWaist.X
        BSideHem.Y = CbHem.Y

        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y

        '--- Draw the Side
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1.0
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = CbHem.Y
        If udtStyle.BWaistStyle > 1 Then
            '--- Draw the left waist dart at the back torso dart position
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2.0
            Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            '--- Draw the left waist dart center at the back torso dart position
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            '--- Draw the right waist dart center toward the side
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = LegLength - udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - LegLength / 2.0
            ' CfWaistPt.Y equals FinLength, the same height as the back waist.
            WaistRightDart.Y = CfWaistPt.Y
        End If
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y

        '--- The NEW hem details
        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        '--- Output back seams
        GetLayer(iLayerNum, colLayerColor, 2)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)


        '--- Calculate the flare angle
        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2.0)

        '--- Draw the Center
        AddLineBP(CbWaistPt, WaistLeftDart)


        '--- Draw the flare of the hemline
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(BCenterHem, WaistLeftDart)
        Else
            '--- Draw up a line to the flare depth
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            LinePt(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(WaistLeftDart, CenterPivot)
            AddLineBP(BCenterHem, CenterPivot)
        End If

        '----- Draw the hem line
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        '--- Draw the flare of the hemline
        DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)

        '--- Draw the Side or gathered side panel at top
        GetLayer(iLayerNum, colLayerColor, 8)
        SideBackHem.X = WaistLeftDart.X
        SideBackHem.Y = CfHem.Y
        AddLineBP(WaistRightDart, WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            '--- Pivot at the waist
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, SideBackHem)
            LinePt(WaistLeftDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(WaistLeftDart, SideBackHem)
        Else
            '--- Pivot at the flare depth up the side
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistLeftDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            LinePt(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BSidePivot, SideBackHem)
        End If


        ' The panel edge at WaistRightDart swings +dAngle, opposite to the edge at WaistLeftDart,
        ' so each seam opens by HemFlare.
        If udtSetting.FlareDepth = 0 Then
            '--- Pivot at the waist
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            LinePt(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            AddLineBP(BSidePivot, BPanelHem)
        Else
            '--- Pivot at the flare depth up the side
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            LinePt(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            AddLineBP(BSidePivot, BPanelHem)
        End If

        '----- Draw the hem line
        dpP1.X = BPanelHem.X - 1.0
        dpP1.Y = BPanelHem.Y - 0.25
        '--- Draw the flare of the hemline
        DrawHemlineCurve(BPanelHem, dpP1, SideBackHem)
        ' Panel arc plus center arc plus extension. The side arc is added after the last piece.
        gdBHemline = LENGTHOFARC(BPanelHem, dpP1, SideBackHem) + gdHemLength + gdBHemlineExt

        '--- Draw the Princess Panel
        GetLayer(iLayerNum, colLayerColor, 6)
        SidePanelHem.X = WaistRightDart.X
        SidePanelHem.Y = CfHem.Y
        AddLineBP(WaistRightDart, BSideWaist)

        If udtSetting.FlareDepth = 0 Then
            '--- Pivot at the waist
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, SidePanelHem)
            LinePt(WaistRightDart, SidePanelHem, LegLength, -dAngle, SidePanelHem)
            AddLineBP(WaistRightDart, SidePanelHem)
        Else
            '--- Pivot at the flare depth up the side
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SidePanelHem)
            LinePt(BSidePivot, SidePanelHem, LegLength, -dAngle, SidePanelHem)
            AddLineBP(BSidePivot, SidePanelHem)
        End If

        '--- Move the side up to the hem
        If udtSetting.FlareDepth = 0 Then
            '--- Pivot at the waist
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            '--- Pivot at the flare depth up the side
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        End If

        '----- Draw the hem line
        dpP1.X = BSideHem.X - 3.0
        dpP1.Y = BSideHem.Y - 0.25
        '--- Draw the flare of the hemline
        DrawHemlineCurve(BSideHem, dpP1, SidePanelHem)
        gdBHemline = gdBHemline + LENGTHOFARC(BSideHem, dpP1, SidePanelHem)

        '--- Add hemline extension if any
        If udtSetting.SeamAll > 0.0 Then
            DrawFlaredPrincessPanelBackHemline(CbHem, WaistLeftDart, WaistLeftDart, _
                                               BSideWaist, WaistRightDart, _
                                               BCenterHem, SideBackHem, _
                                               BSideHem, BPanelHem, SidePanelHem, 0)
        End If

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(112, colLBack, True)
            AddSeams(113, colLSBack, True)
            AddSeams(114, colLSSBack, True)
        End If

        '--- Output princess panel back piece name
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, 113)
        '--- Output side back piece name
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 114)
        '--- Output back piece name
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '--- Separate the pieces
        dpP0.X = -(6 * udtSetting.HemFlare)
        dpP0.Y = 0.0
        SeparatePieces(114, dpP0)
        dpP0.X = -(8 * udtSetting.HemFlare)
        dpP0.Y = 0.0
        SeparatePieces(113, dpP0)
        dpP0.X = -(10 * udtSetting.HemFlare)
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Princess back. The center back piece (112) runs from CB to BTorsoDartPosition, and the side
    ''' back (113) from there to the side. FinLength and BSideWaist.X come from the front routine.
    ''' </summary>
    Friend Sub WaistLengthSkirtPrincessBack()

        '----- Define waist and hem for Back
        GetLayer(iLayerNum, colLayerColor, 2)
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.CbExtension
        '--- Output back seams
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        '--- Get the center and side back of skirt
        BSideWaist.Y = CbWaistPt.Y
        BSideHip.X = BSideWaist.X
        BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
        ' BTorsoDartPosition is measured from center back, which sits at -gdBodyWidth.
        BCenterHem.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        BCenterHem.Y = CbHem.Y
        BSideHem.X = BSideWaist.X
        BSideHem.Y = CbHem.Y

        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y
        '--- Draw the Side
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1.0
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = CbHem.Y
        ' On layer 2 the dart seam is drawn only for a cut-on train. Layer 8 always gets it below.
        If udtStyle.TrainStyle = 1 Then
            AddLineBP(WaistLeftDart, BCenterHem)

        End If
        AddLineBP(CbWaistPt, WaistLeftDart)

        '--- Output piece name
        dpP0.X = -(gdBodyWidth - 1.0)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '----- Draw the Back Center
        GetLayer(iLayerNum, colLayerColor, 8)
        AddLineBP(BSideWaist, WaistLeftDart)
        AddLineBP(BCenterHem, WaistLeftDart)

        '--- Draw the Side
        If udtStyle.SsBoxPleat Then
            AddLineBP(BSideHip, BSideWaist)
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)

        End If
        '--- Draw up the marking line for the box pleat
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
        FilledRectangleMarking(dpP0)

        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)
            Case Else
                SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, _
                                           WaistRightDart, WaistLeftDart, _
                                           BSideHip, BSideHem)

        End Select

        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(113, colLSBack, False)
        End If

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(112, colLBack, True)
        End If

        '--- Output piece name
        dpP0.X = -(gdBodyWidth - 5.0)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        '--- Separate the two pieces
        dpP0.X = -10.0
        dpP0.Y = 0.0
        SeparatePieces(113, dpP0)
        dpP0.X = -15.0
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Ten-gore back in three pieces (112, 113, 114). It reads FinLength, CfWaistPt.Y and CfHem.Y
    ''' from the front routine.
    ''' </summary>
    Friend Sub WaistLengthSkirtTenGoredBack()

        '----- Define waist and hem for Back
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.CbExtension

        '--- Get side back of skirt
        BSideWaist.Y = CbWaistPt.Y

        BSideHip.X = BSideWaist.X
        BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth

        BCenterHem.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        BCenterHem.Y = FinLength
        BSideHem.X = BSideWaist.X
        BSideHem.Y = FinLength

        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y

        '--- Draw the Side
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1.0
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = CbHem.Y
        If udtStyle.BWaistStyle > 1 Then
            '--- Draw the left waist dart at the back torso dart position
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2.0
            Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            '--- Draw the left waist dart center at the back torso dart position
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            '--- Draw the right waist dart center toward the side
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = LegLength - udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - LegLength / 2.0
            WaistRightDart.Y = CfWaistPt.Y
        End If
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y

        '--- The NEW hem details
        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        '--- Output back seams
        GetLayer(iLayerNum, colLayerColor, 2)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        '--- Draw the Center
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, WaistLeftDart)

        '--- Output piece name
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '--- Draw the Princess Panel
        GetLayer(iLayerNum, colLayerColor, 8)
        AddLineBP(WaistRightDart, WaistLeftDart)
        '--- Output princess panel back piece name
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, 113)

        '--- Draw the Side
        GetLayer(iLayerNum, colLayerColor, 6)
        AddLineBP(WaistRightDart, BSideWaist)
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If
        '--- Output side back piece name
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 114)

        '--- Draw the hem
        SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, _
                                         WaistLeftDart, WaistLeftDart, _
                                         WaistRightDart, WaistRightDart, _
                                         WaistLeftDart, WaistRightDart, _
                                         BSideHip, BSideHem)


        '--- Add seams all around
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(112, colLBack, False)
            AddSeams(113, colLSBack, False)
            AddSeams(114, colLSSBack, False)
        End If

        '--- Separate the pieces
        dpP0.X = -13.0
        dpP0.Y = 0.0
        SeparatePieces(114, dpP0)
        dpP0.X = -18.0
        dpP0.Y = 0.0
        SeparatePieces(113, dpP0)
        dpP0.X = -21.0
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)

    End Sub

End Module
