' Draws the hem-treatment pieces: diamond and teardrop insets, a triangular back insert, and
' flared godets and panels. The side insets and the teardrop use hard-coded coordinates. The front
' and back inserts take their corners from draft globals, and the godets take theirs from points
' the caller passes in. Godet legs keep their length but are turned by an angle derived from
' HemFlare, and the hem is closed with an arc. Every routine selects a layer with GetLayer, names
' the piece through gsPieceName, adds seams only when SeamAll is positive, and ends by moving the
' piece with SeparatePieces.
Imports System.Reflection

Imports CADEngineCameo
Module modCollectionsHemTreatments
#Region "Variable Declarations"
    ''' <summary>
    ''' Scratch points shared by all routines. Several godet routines take parameters with the same
    ''' names, and these hide the fields inside those routines. FCenterHem is written by
    ''' SidePanelInsert and keeps that value afterwards.
    ''' </summary>
    Private colLayerColor As Color
    Private dpP0, dpP1, dpP2 As New Point2d
    Private LegLength, dAngle As Double
    Private CbNeckPt, CfNeckPt, CfWaistPt, CbWaistPt As Point2d
    Private FCenterHem, BCenterHem As Point2d
    Private CenterPt0 As Point2d
    Private CenterPt1 As Point2d
    Private CenterHemPt0 As Point2d
    Private SidePt0, SidePt1, SidePt2 As Point2d
    Private SideHemPt0, SideHemPt1, SideHemPt2 As Point2d
    Private P0, P1, P2, P3, P4, P5, P6, P7, P8 As Point2d
    Private P0Center, P1Center, P2Center, P3Center, P4Center, P5Center As Point2d
    Private P0L, P1L, P2L, P3L, P4L, P5L As Point2d
    Private P0R, P1R, P2R, P3R, P4R, P5R As Point2d
    Private iLayerNum As Integer = -1

#End Region
#Region "Diamond Hem Treatment"
    '***************************************************************************************************************************************
    'SUB: DiamondSideseamInset
    '
    'Description: This subroutine creates a diamond shaped inset.
    '	Measurements - These two points are only used to locate the figure in an area of the screen so that when moving the piece to the Pattern Layout 
    '	 the piece is not on top of other pieces waiting to be moved.
    '***************************************************************************************************************************************
    Friend Sub DiamondSideseamInset()

        ' The diamond is four separate segments joining (0, 3), (3, 0), (0, -3) and (-3, 0). That
        ' makes a 6 by 6 square turned onto its corner and centered on the origin.
        Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colSideSeamInsetNum)

        dpP0.X = 0
        dpP0.Y = 3
        dpP1.X = 3
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -3
        dpP1.X = 3
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 3
        dpP1.X = -3
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -3

        dpP1.X = -3
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        gsPieceName = "Side Inset"

        dpP0.X = -1
        dpP0.Y = 1
        Call DrawText(dpP0, iLayerNum)

        If udtSetting.SeamAll > 0 Then	'Add seams
            Call AddSeams(iLayerNum, colLayerColor, True)
        End If

        dpP0.X = 6
        dpP0.Y = -8

        Call SeparatePieces(iLayerNum, dpP0)

    End Sub
    '***************************************************************************************************************************************
    'SUB: DiamondInsetFront
    '
    'Description:This subroutine creates a center front inset with a diamond hem that is notched in the center.
    '***************************************************************************************************************************************
    Friend Sub DiamondInsetFront()
        Try
            ' giFBodySide is reset to 0 before drawing, and the piece goes on the center-front
            ' layer.
            giFBodySide = 0

            Call GetLayer(iLayerNum, colLayerColor, FrontPieceConstant.UCFrontNum)

            Call GetCfNeckPoint(CfNeckPt)

            ' The inset's top point is the center-front neck point moved onto X = 0 and one unit
            ' lower.
            CfNeckPt.X = 0
            CfNeckPt.Y -= 1

            ' dpP0 mirrors gdpCenterTop across X = 0, so (2, 10) becomes (-2, 10). dpP1 equals
            ' CfNeckPt because its X is 0, so the last segment closes the outline back at the top
            ' point.
            dpP0.X = -gdpCenterTop.X
            dpP0.Y = gdpCenterTop.Y

            dpP1.X = -CfNeckPt.X
            dpP1.Y = CfNeckPt.Y

            ' The outline runs top point, gdpCenterTop, gdpCenterBottom, mirrored corner, and back
            ' to the top. DrawCF marks the center line from the top point down to gdpCenterBottom.
            Call DrawCF(CfNeckPt, gdpCenterBottom)
            Call AddLineBP(CfNeckPt, gdpCenterTop)
            Call AddLineBP(gdpCenterTop, gdpCenterBottom)

            Call AddLineBP(gdpCenterBottom, dpP0)

            Call AddLineBP(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then 'Add seams
                Call AddSeams(UCFrontNum, colUCFront, True)
            End If

            ' The label sits one unit right of gdpCenterTop, and the piece is then moved by (6,
            ' 0).
            dpP0.X = gdpCenterTop.X + 1
            dpP0.Y = gdpCenterTop.Y
            gsPieceName = "Front Insert"
            Call DrawText(dpP0, UCFrontNum)

            dpP0.X = 6
            dpP0.Y = 0

            Call SeparatePieces(UCFrontNum, dpP0)
        Catch ex As Exception
            Dim strMsg As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMsg, ex)
        End Try
    End Sub
    '***************************************************************************************************************************************
    'SUB: DiamondInsetBack
    '
    'Description: This subroutine creates a Back center insert with a pointed bottom edge.
    '***************************************************************************************************************************************
    Friend Sub DiamondInsetBack()

        giBBodySide = 0

        ' The center-back line lies at X = -gdBodyWidth. It runs from the neck depth (Cb less
        ' BNeckDepth) down to the waist at Y = 0.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0

        Call GetLayer(iLayerNum, colLayerColor, BackPieceConstant.UCBackNum)
        Call DrawCB(CbNeckPt, CbWaistPt)

        dpP0.X = 0
        dpP0.Y = CbNeckPt.Y
        ' P0 is where the line from the back neck point to the center-back waist crosses the
        ' horizontal at center-back neck height. Its distance from the center back gives half the
        ' top edge.
        Call FindInt(gdpBNeckPt, CbWaistPt, CbNeckPt, dpP0, P0) 'Find P0

        LegLength = LINELENGTH(CbNeckPt, P0)

        ' The top corner is mirrored across the center-back line. For example, with the center
        ' back at X = -8 and P0 at X = -5, LegLength is 3 and the far corner lands at X = -11. The
        ' three segments form a triangle pointed at the center-back waist.
        dpP0.X = CbNeckPt.X - LegLength
        dpP0.Y = P0.Y
        Call AddLineBP(P0, dpP0)
        Call AddLineBP(dpP0, CbWaistPt)
        Call AddLineBP(CbWaistPt, P0)

        If udtSetting.SeamAll > 0 Then	' Add seams
            Call AddSeams(UCBackNum, colUCBack, True)
        End If

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        gsPieceName = "Back Insert"
        Call DrawText(dpP0, UCBackNum)

        ' Unlike the fixed offsets elsewhere, this move depends on gdBackXOffset, less 4.
        dpP0.X = gdBackXOffset - 4
        dpP0.Y = 0

        Call SeparatePieces(UCBackNum, dpP0)
    End Sub
#End Region
#Region "Teardrop Hem Treatments"
    '***************************************************************************************************************************************
    'SUB: TeardropInsetFront
    '
    'Description: This subroutine creates a Center front inset with a teardrop bottom edge.
    '***************************************************************************************************************************************
    Friend Sub TeardropInsetFront()
        ' This local P0 hides the module field of the same name for the whole routine.
        Dim P0 As New Point2d
        Try
            giFBodySide = 0

            Call GetLayer(iLayerNum, colLayerColor, FrontPieceConstant.UCFrontNum)
            Call GetCfNeckPoint(CfNeckPt)
            CfNeckPt.X = 0
            ' Relative to the neck height N, the outline starts at (0, N - 1) and runs out to X =
            ' -2 and X = 2 at N - 4. Each side then arcs via X = ∓0.25 to meet at (0, N - 8),
            ' giving a teardrop 4 wide and 7 tall.
            P0.X = CfNeckPt.X
            P0.Y = CfNeckPt.Y - 1

            dpP0.X = -2
            dpP0.Y = CfNeckPt.Y - 4
            Call AddLineBP(P0, dpP0)

            dpP1.X = -0.25
            dpP1.Y = dpP0.Y - 4
            dpP2.X = 0
            dpP2.Y = dpP0.Y - 4
            Call AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = 2
            dpP0.Y = CfNeckPt.Y - 4
            Call AddLineBP(P0, dpP0)

            dpP1.X = 0.25
            dpP1.Y = dpP0.Y - 4
            dpP2.X = 0
            dpP2.Y = dpP0.Y - 4
            Call AddArcBP(dpP0, dpP1, dpP2)

            If udtSetting.SeamAll > 0 Then    'Add seams
                Call AddSeams(UCFrontNum, colUCFront, True)
            End If

            ' The label is placed at the widest level, N - 4, on the center line, and the piece is
            ' then moved by (6, 8).
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y - 4
            gsPieceName = "Front Teardrop Insert"
            Call DrawText(dpP0, UCFrontNum)

            dpP0.X = 6
            dpP0.Y = 8

            Call SeparatePieces(UCFrontNum, dpP0)
        Catch ex As Exception
            Dim strMsg As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMsg, ex)
        End Try
    End Sub
    '***************************************************************************************************************************************
    'SUB: TeardropSideseamInset
    '
    ' Description: This subroutine creates a side inset with a teardrop hem treatment.
    '***************************************************************************************************************************************
    Friend Sub TeardropSideseamInset()

        Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colSideSeamInsetNum)

        ' Two straight segments from (0, 2) and (0, -2) meet at the point (4, 0). The arc via (-4,
        ' 0) closes the rounded end, so the piece is 4 tall and 8 long.
        dpP0.X = 0
        dpP0.Y = 2
        dpP1.X = 4
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -2
        dpP1.X = 4
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 2
        dpP1.X = -4
        dpP1.Y = 0
        dpP2.X = 0
        dpP2.Y = -2
        Call AddArcBP(dpP0, dpP1, dpP2)

        gsPieceName = "Side Inset"

        dpP0.X = -1
        dpP0.Y = 1
        Call DrawText(dpP0, iLayerNum)

        If udtSetting.SeamAll > 0 Then	 'Add seams
            Call AddSeams(iLayerNum, colLayerColor, True)
        End If

        ' Uses the same layer and the same (6, -8) move as DiamondSideseamInset.
        dpP0.X = 6
        dpP0.Y = -8

        Call SeparatePieces(iLayerNum, dpP0)

    End Sub
#End Region
#Region "Front Inserts"

    '***************************************************************************************************************************************
    'SUB: SidePointedGodet
    '
    'Description: This subroutine will create a godet inserted in the sideseam of the front.
    '***************************************************************************************************************************************
    Friend Sub SidePointedGodet(ByVal SidePt0 As Point2d, ByVal SidePt1 As Point2d, ByVal SidePt2 As Point2d, ByVal SideHemPt0 As Point2d, ByVal SideHemPt1 As Point2d)

        Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colUSFrontNum)

        ' For the V-neck panel style the top is an arc from SidePt0 to SidePt1 via a point at
        ' SidePt2.X, one unit above SidePt1. Otherwise two lines meet at the apex SidePt2.
        Select Case udtStyle.PanelStyle
            Case PanelConstant.VNeck

                dpP0.X = SidePt2.X
                dpP0.Y = SidePt1.Y + 1
                Call AddArcBP(SidePt0, dpP0, SidePt1)

            Case Else
                Call AddLineBP(SidePt0, SidePt2)
                Call AddLineBP(SidePt1, SidePt2)
        End Select

        ' Each leg keeps its original length but is turned by the angle INCHtoRAD derives from
        ' HemFlare. The two legs use opposite signs, so they turn in opposite senses, and the new
        ' hem ends are stored in P0 and P1.
        dAngle = INCHtoRAD(SidePt0, SideHemPt0, udtSetting.HemFlare)

        LegLength = LINELENGTH(SidePt0, SideHemPt0)
        Call LinePt(SidePt0, SideHemPt0, LegLength, dAngle, P0)
        dAngle = INCHtoRAD(SidePt1, SideHemPt1, udtSetting.HemFlare)
        LegLength = LINELENGTH(SidePt1, SideHemPt1)
        Call LinePt(SidePt1, SideHemPt1, LegLength, -dAngle, P1)

        Call AddLineBP(SidePt0, P0)
        Call AddLineBP(SidePt1, P1)

        ' Filled circles mark both top corners and both flared hem ends.
        Call FilledCircleMarking(SidePt0)
        Call FilledCircleMarking(SidePt1)
        Call FilledCircleMarking(P0)
        Call FilledCircleMarking(P1)

        ' The hem arc passes a quarter inch below the original hem height at the apex X. The
        ' markings run from the apex down to that lowest point.
        dpP0.X = SidePt2.X
        dpP0.Y = SideHemPt0.Y - QUARTER_INCH
        Call AddArcBP(P0, dpP0, P1)
        Call DrawMarkings(SidePt2, dpP0)

        If udtSetting.SeamAll > 0 Then	 'Add seams
            Call AddSeams(USFrontNum, colUSFront, True)
        End If

        ' The label sits 2 left of the apex and 2 above the hem, and the piece is moved by (24,
        ' 0).
        gsPieceName = "Side Godet"
        dpP0.X = SidePt2.X - 2
        dpP0.Y = SideHemPt0.Y + 2
        Call DrawText(dpP0, USFrontNum)

        dpP0.X = 24
        dpP0.Y = 0

        Call SeparatePieces(USFrontNum, dpP0)
    End Sub
    '***************************************************************************************************************************************
    'SUB: DecoGodet
    '
    'Description:This subroutine will create a godet inserted in the sideseam of the front.
    '***************************************************************************************************************************************
    Friend Sub DecoGodet(ByVal SidePt0 As Point2d, ByVal SidePt1 As Point2d, ByVal CenterPt0 As Point2d, ByVal SideHemPt0 As Point2d, ByVal SideHemPt1 As Point2d)

        Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colUSFrontNum)

        ' Same construction as SidePointedGodet, except that the apex is the CenterPt0 parameter.
        ' In the V-neck style the top arcs from SidePt0 via CenterPt0 to SidePt1; otherwise two
        ' lines meet at CenterPt0.
        Select Case udtStyle.PanelStyle
            Case PanelConstant.VNeck

                dpP0.X = SidePt2.X
                dpP0.Y = SidePt1.Y + 1
                Call AddArcBP(SidePt0, CenterPt0, SidePt1)

            Case Else
                Call AddLineBP(SidePt0, CenterPt0)
                Call AddLineBP(SidePt1, CenterPt0)
        End Select

        dAngle = INCHtoRAD(SidePt0, SideHemPt0, udtSetting.HemFlare)

        LegLength = LINELENGTH(SidePt0, SideHemPt0)
        Call LinePt(SidePt0, SideHemPt0, LegLength, dAngle, P0)
        dAngle = INCHtoRAD(SidePt1, SideHemPt1, udtSetting.HemFlare)
        LegLength = LINELENGTH(SidePt1, SideHemPt1)
        Call LinePt(SidePt1, SideHemPt1, LegLength, -dAngle, P1)

        Call AddLineBP(SidePt0, P0)
        Call AddLineBP(SidePt1, P1)

        Call FilledCircleMarking(SidePt0)
        Call FilledCircleMarking(SidePt1)
        Call FilledCircleMarking(P0)
        Call FilledCircleMarking(P1)

        ' The hem arc and markings are centered on CenterPt0.X. The label sits a quarter inch left
        ' of it, and the piece is moved by (0, -4).
        dpP0.X = CenterPt0.X
        dpP0.Y = SideHemPt0.Y - QUARTER_INCH
        Call AddArcBP(P0, dpP0, P1)
        Call DrawMarkings(CenterPt0, dpP0)

        If udtSetting.SeamAll > 0 Then	 'Add seams
            Call AddSeams(USFrontNum, colUSFront, True)
        End If

        gsPieceName = "Godet"
        dpP0.X = CenterPt0.X - QUARTER_INCH
        dpP0.Y = SideHemPt0.Y + 2
        Call DrawText(dpP0, USFrontNum)

        dpP0.X = 0
        dpP0.Y = -4

        Call SeparatePieces(USFrontNum, dpP0)

    End Sub
    '***************************************************************************************************************************************
    'SUB: CenterPointedGodet
    '
    ' Description: This subroutine will create a godet inserted in the center of the front.
    '***************************************************************************************************************************************
    Friend Sub CenterPointedGodet(ByVal CenterPt0 As Point2d, ByVal CenterPt1 As Point2d, ByVal CenterHemPt0 As Point2d, CfHem As Point2d)

        Call GetLayer(iLayerNum, colLayerColor, FrontPieceConstant.UCFrontNum)
        ' The center-front line is drawn from the CenterPt0 passed in, before the V-neck branch
        ' can reassign it. CenterPt0 is ByVal, so that change stays inside this routine.
        Call DrawCF(CenterPt0, CfHem)

        Select Case udtStyle.PanelStyle
            Case PanelConstant.VNeck
                ' The V-neck top becomes a curve. dpP0 starts half the pleat width right of
                ' CfWaistPt at CenterPt1's height. LocatePtArc then replaces it with the point
                ' LegLength / 4 along the arc CenterPt1, CenterPt0, dpP0, and the drawn arc runs
                ' from CenterPt1 via that point to the moved CenterPt0.
                CenterPt0.X = CfWaistPt.X
                CenterPt0.Y = CenterPt1.Y + 1
                dpP0.X = CfWaistPt.X + udtSetting.PleatWidth / 2
                dpP0.Y = CenterPt1.Y
                LegLength = LENGTHOFARC(CenterPt1, CenterPt0, dpP0)

                Call LocatePtArc(CenterPt1, CenterPt0, dpP0, LegLength / 4, dpP0)
                Call AddArcBP(CenterPt1, dpP0, CenterPt0)

            Case Else
                Call AddLineBP(CenterPt0, CenterPt1)

        End Select

        ' Only the outer leg is flared: it keeps its length from CenterPt1 and is turned by
        ' -dAngle into P0. The hem arc then runs from CfHem via a point a quarter inch left of it
        ' to P0.
        dAngle = INCHtoRAD(CenterPt1, CenterHemPt0, udtSetting.HemFlare)

        LegLength = LINELENGTH(CenterPt1, CenterHemPt0)
        Call LinePt(CenterPt1, CenterHemPt0, LegLength, -dAngle, P0)
        Call AddLineBP(CenterPt1, P0)

        dpP0.X = CfHem.X - QUARTER_INCH
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, P0)

        ' A diamond marks the top of the center line, and rectangles mark both ends of the flared
        ' leg.
        Call DrawDiamondMarking(CenterPt0)
        Call RectangleMarking(CenterPt1)
        Call RectangleMarking(P0)

        ' All seam work depends on SeamAll being positive. The center-line seam marks at CenterPt0
        ' and at CfHem differ only in their boolean flag.
        If udtSetting.SeamAll > 0 Then	'Add seams
            Call AddSeams(UCFrontNum, colUCFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(CenterPt0, udtSetting.SeamAll, True, 1)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(CfHem, udtSetting.SeamAll, False, 1)
        End If

        gsPieceName = "Center Godet"
        dpP0.X = CenterPt0.X - 2
        dpP0.Y = CenterHemPt0.Y + 2
        Call DrawText(dpP0, UCFrontNum)

        ' The place-on-fold note sits two above the label, 4 above the hem level, at angle
        ' gdRAngle. The piece is then moved by (12, 0).
        dpP0.X = CenterPt0.X
        dpP0.Y = CenterHemPt0.Y + 4
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = 12
        dpP0.Y = 0

        Call SeparatePieces(UCFrontNum, dpP0)

    End Sub


    '***************************************************************************************************************************************
    'SUB: SidePanelInsert
    '
    ' Description: This subroutine will create a Panel that will be attached to the center front.
    '***************************************************************************************************************************************
    Friend Sub SidePanelInsert(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal P0R As Point2d, ByVal CenterPt0 As Point2d)

        Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colUCHalfFrontNum)
        ' Markings run from the side hip to the side hem. The top edge from FSideHip to P0R is an
        ' arc via a point a quarter inch right of FSideHip for the V-neck style; otherwise it is a
        ' line.
        Call DrawMarkings(FSideHip, FSideHem)

        Select Case udtStyle.PanelStyle
            Case PanelConstant.VNeck

                dpP0.X = FSideHip.X + QUARTER_INCH
                dpP0.Y = FSideHip.Y
                Call AddArcBP(FSideHip, dpP0, P0R)

            Case Else
                Call AddLineBP(FSideHip, P0R)

        End Select

        ' The leg from P0R toward CenterPt0 keeps its length and is turned by +dAngle. The result
        ' is stored in the module field FCenterHem, and the hem arc joins FSideHem to it via a
        ' point a quarter inch right of FSideHem.
        dAngle = INCHtoRAD(P0R, CenterPt0, udtSetting.HemFlare)

        LegLength = LINELENGTH(P0R, CenterPt0)
        Call LinePt(P0R, CenterPt0, LegLength, dAngle, FCenterHem)
        Call AddLineBP(P0R, FCenterHem)

        dpP0.X = FSideHem.X + QUARTER_INCH
        dpP0.Y = FSideHem.Y
        Call AddArcBP(FSideHem, dpP0, FCenterHem)
        Call CircleMarking(P0R)

        If udtSetting.SeamAll > 0 Then	 'Add seams
            Call AddSeams(UCFrontNum, colUCFront, True)
        End If

        ' The center-line seam marks go at the side hip and the side hem, differing only in the
        ' boolean flag.
        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(FSideHip, udtSetting.SeamAll, True, 1)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(FSideHem, udtSetting.SeamAll, False, 1)
        End If

        ' Label and fold note share the height three below P0R: the label sits one unit right of
        ' FSideHip and the note an eighth inch right. The piece is then moved by (16, 0).
        gsPieceName = "Side Panel"
        dpP0.X = FSideHip.X + 1
        dpP0.Y = P0R.Y - 3
        Call DrawText(dpP0, UCFrontNum)

        dpP0.X = FSideHip.X + EIGHTH_INCH
        dpP0.Y = P0R.Y - 3
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = 16
        dpP0.Y = 0

        Call SeparatePieces(UCFrontNum, dpP0)

    End Sub
    '***************************************************************************************************************************************
    'SUB: WYokeGodet
    '
    'Description: This subroutine create a godet in the side of the front inserted in to a yoke.
    '***************************************************************************************************************************************
    Friend Sub WYokeGodet(ByVal SideYokePt As Point2d, ByVal FSideHem As Point2d, ByVal P0R As Point2d, ByVal FCenterHem As Point2d)
        Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colUCHalfFrontNum)
        Call DrawMarkings(SideYokePt, FSideHem)

        ' Unlike SidePanelInsert, the top from SideYokePt to P0R is always an arc, with no
        ' panel-style choice.
        dpP0.X = SideYokePt.X + QUARTER_INCH
        dpP0.Y = SideYokePt.Y
        Call AddArcBP(SideYokePt, dpP0, P0R)

        ' FCenterHem is both input and output here. LinePt turns the leg P0R to FCenterHem by
        ' dAngle, then Locate sets the end at the original leg length plus FrontHemDepth from P0R;
        ' a leg 20 long with hem depth 2 ends 22 from P0R. The parameter is ByVal, so the caller's
        ' point is unchanged.
        dAngle = INCHtoRAD(P0R, FCenterHem, udtSetting.HemFlare)

        LegLength = LINELENGTH(P0R, FCenterHem)
        Call LinePt(P0R, FCenterHem, LegLength, dAngle, FCenterHem)
        Call Locate(P0R, FCenterHem, LegLength + udtSetting.FrontHemDepth, FCenterHem)
        Call AddLineBP(P0R, FCenterHem)

        dpP0.X = FSideHem.X + QUARTER_INCH
        dpP0.Y = FSideHem.Y
        Call AddArcBP(FSideHem, dpP0, FCenterHem)

        ' A diamond marks P0R, where the flared leg starts.
        Call DrawDiamondMarking(P0R)

        If udtSetting.SeamAll > 0 Then	' Add seams
            Call AddSeams(UCFrontNum, colUCFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(SideYokePt, udtSetting.SeamAll, True, 1)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(FSideHem, udtSetting.SeamAll, False, 1)
        End If

        ' The label and fold note sit three below P0R, as in SidePanelInsert, and the piece is
        ' moved by (18, 0).
        gsPieceName = "W Yoke Overlay"
        dpP0.X = SideYokePt.X + 1
        dpP0.Y = P0R.Y - 3
        Call DrawText(dpP0, UCFrontNum)

        dpP0.X = SideYokePt.X + EIGHTH_INCH
        dpP0.Y = P0R.Y - 3
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = 18
        dpP0.Y = 0

        Call SeparatePieces(UCFrontNum, dpP0)

    End Sub

#End Region

End Module
