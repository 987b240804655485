' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modJacketsVintage

    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Private LegLength, ArcLength1, ArcLength2, ArcLength3, ArcLength4, ArcLength5 As Double
    Private iFinLength As Integer
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d
    Private P5 As Point2d, P6 As Point2d, P7 As Point2d, P8 As Point2d
    Private P9 As Point2d, P10 As Point2d
    Private FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, FChest, BChest As Double
    Private HemAllowance As Double, CfHem As Point2d, CbHem As Point2d, CfNeckPt As Point2d, CbNeckPt As Point2d
    Private FExtension As Double
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' iFinLength is a local here and hides the module field. This sub does not call GetChest and
    ''' uses no chest value.
    ''' </summary>
    Friend Sub LayeredCape()
        Dim dFrontNeck As Double
        Dim dArcLength As Double
        Dim iFinLength As Integer

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        dFrontNeck = udtMeas.NeckCir / 6.28318530717958
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)

        dpP0.X = -((dFrontNeck * 2) + iFinLength)
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        dpP2.X = 0
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' P2 and P3 are at 0.33 and 0.67 of the front edge from the neck. P6 and P7 sit at the
        ' same fractions of the centre-back line, which includes the allowance at both ends.
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength * 0.33, P2)
        Locate(dpP0, dpP1, LegLength * 0.67, P3)

        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + iFinLength + udtSetting.SeamAll)
        dpP1.Y = iFinLength + (dFrontNeck * 2)
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength * 0.33, P6)
        Locate(dpP0, dpP1, LegLength * 0.67, P7)

        dpP0.X = -(udtSetting.CollarWidth * 2)
        dpP0.Y = iFinLength / 2
        gsPieceName = "Layered Cape - Layer 1"
        DrawStyleText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 102) : gActiveCAD.SetColor(-1, colUSFront)

        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        ' The neck arc is identical for all three layers, so dArcLength ends up the same each
        ' time. The collar and bow use it.
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)

        ' Layer 2 ends at the two-thirds points and layer 3 at the one-third points, so each layer
        ' is shorter than the one below.
        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.25
        AddArcBP(P3, dpP0, P7)
        dpP1.X = 0
        dpP1.Y = iFinLength
        AddLineBP(P3, dpP1)

        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = P7.X - udtSetting.SeamAll
        dpP1.Y = P7.Y
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -8
        dpP0.Y = P3.Y + 5
        gsPieceName = "Layered Cape - Layer 2"
        DrawText(dpP0, 102)

        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)

        dpP0.X = P6.X
        dpP0.Y = P6.Y - 0.25
        AddArcBP(P2, dpP0, P6)
        dpP1.X = 0
        dpP1.Y = iFinLength
        AddLineBP(P2, dpP1)

        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = P6.X - udtSetting.SeamAll
        dpP1.Y = P6.Y
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -6
        dpP0.Y = P2.Y + 5
        gsPieceName = "Layered Cape - Layer 3"
        DrawText(dpP0, 104)

        ' Collar
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        ' The collar is CollarWidth high. Its outer edge rises 2 above that over the neck-arc
        ' length and ends one beyond the end of the neck arc.
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth
        dpP1.X = 2
        dpP1.Y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = udtSetting.CollarWidth
        dpP1.X = 2.25
        dpP1.Y = udtSetting.CollarWidth
        dpP2.X = dArcLength + 1
        dpP2.Y = udtSetting.CollarWidth + 2
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = dArcLength
        dpP0.Y = 0
        dpP1.X = dArcLength + 1
        dpP1.Y = udtSetting.CollarWidth + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)

        dpP0.X = dArcLength / 2
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = "Layered Cape - Collar"
        DrawText(dpP0, 101)

        '  Collar Bow
        gActiveCAD.SetLayer(-1, 107) : gActiveCAD.SetColor(-1, colUCBack)

        ' The bow is 4 high and dArcLength + 15 long. Its marks sit half a neck arc from the
        ' centre-back fold.
        dpP0.X = dArcLength + 15
        dpP0.Y = 0
        dpP1.X = dArcLength + 15
        dpP1.Y = 4
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = 4 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 4
        dpP1.X = dArcLength + 15
        dpP1.Y = 4
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, dArcLength / 2, P10)
        CircleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, dArcLength / 2, P10)
        CircleMarking(P10)

        dpP0.X = (dArcLength + 15) / 2
        dpP0.Y = 2
        gsPieceName = "Layered Cape - Neck Bow"
        DrawText(dpP0, 107)


        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, False)

        dpP0.X = 5
        dpP0.Y = 0
        SeparatePieces(101, dpP0)
        ' Layer 2 moves by P7.X, which is negative, and down by the length plus 5.
        dpP0.X = P7.X
        dpP0.Y = -(iFinLength + 5)
        SeparatePieces(102, dpP0)
        dpP0.X = 0
        dpP0.Y = -(iFinLength + 8)
        SeparatePieces(104, dpP0)
        dpP0.X = 5
        dpP0.Y = -10
        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' The shrug is a single rectangle, half the front chest wide, with a fold on the right edge.
    ''' It has one layer, so it needs no SeparatePieces call.
    ''' </summary>
    Friend Sub PleatedShrug()

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetChest(FChest, BChest)

        Dim iNumPleats As Integer, iPleatWidth As Double, iBandWidth As Double
        iNumPleats = 2
        iPleatWidth = 1
        ' With 2 pleats of width 1, the band adds 2 * 2 + 3 = 7 to the height. iNumPleats is used
        ' only here, because the pleat marks below use fixed offsets.
        iBandWidth = (iNumPleats * (iPleatWidth * 2)) + 3

        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        dpP0.X = FChest / 2
        dpP0.Y = iFinLength + iBandWidth + udtSetting.SeamAll
        dpP1.X = FChest / 2
        dpP1.Y = -udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = (FChest / 2) - 0.125
        dpP0.Y = 2
        DrawFoldlineText(dpP0)

        ' Three pleats are centred at the mid height and at plus or minus (iPleatWidth + 2.5). The
        ' middle pleat is bounded one pleat width either side, and the outer two always 1 either
        ' side. With a length of 20, the height is 27 and the middle is 13.5. That gives centres
        ' at 13.5, 17 and 10, with bounding lines at 12.5/14.5, 16/18 and 9/11.
        dpP0.X = FChest / 2
        dpP0.Y = (iFinLength + iBandWidth) / 2
        dpP1.X = 0
        dpP1.Y = (iFinLength + iBandWidth) / 2
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + iPleatWidth
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + iPleatWidth
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - iPleatWidth
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - iPleatWidth
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 2.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 2.5)
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 1.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 1.5)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 3.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 3.5)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 2.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 2.5)
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 1.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 1.5)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 3.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 3.5)
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = iFinLength + iBandWidth
        dpP1.X = FChest / 2
        dpP1.Y = iFinLength + iBandWidth
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P9)
        CircleMarking(P9)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = iFinLength + iBandWidth
        AddLineBP(dpP0, dpP1)
        ' Notches sit 2 in from the top and bottom of the left edge.
        P3.X = 0 : P3.Y = 2 : LeftNotch(P3)
        P3.X = 0 : P3.Y = iFinLength + iBandWidth - 2 : LeftNotch(P3)

        dpP0.X = FChest / 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)

        ' This line joins the top and bottom edge midpoints.
        DrawMarkings(P9, P10)

        dpP0.X = (FChest / 2) / 2
        dpP0.Y = 2
        gsPieceName = "Pleated Twist Wrap"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)

    End Sub

    Friend Sub PetalCapelet()
        Dim dFrontNeck As Double
        Dim dArcLength As Double

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetChest(FChest, BChest)

        dFrontNeck = udtMeas.NeckCir / 6.28318530717958
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' These three points lie on a circle of radius dFrontNeck centred at (-dFrontNeck, 0). If
        ' the arc runs through them, it is a half circle of length π * dFrontNeck, which equals
        ' NeckCir / 2 (7.5 for a neck of 15).
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        ' Filled circles mark a quarter of the neck arc in from each end.
        LocatePtArc(dpP0, dpP1, dpP2, dArcLength * 0.25, P10)
        FilledCircleMarking(P10)
        LocatePtArc(dpP2, dpP1, dpP0, dArcLength * 0.25, P10)
        FilledCircleMarking(P10)

        dpP0.X = -dFrontNeck
        dpP0.Y = dFrontNeck
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck + 6
        DrawCF(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        CircleMarking(dpP1)

        ' Both hem edges run outward by a third of the length (0.33) from the neck ends. The right
        ' one carries the mirror tag, and the left one carries a copy count of 3 instead.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (iFinLength * 0.33) + udtSetting.SeamAll
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = 0
        dpP1.X = -((iFinLength * 0.33) + (dFrontNeck * 2) + udtSetting.SeamAll)
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        'Extension
        dpP0.X = iFinLength * 0.33
        dpP0.Y = 0
        dpP1.X = iFinLength * 0.33
        dpP1.Y = 0.25
        dpP2.X = -dFrontNeck
        dpP2.Y = dFrontNeck + (iFinLength)
        ' Each extension arc rises from the outer end of its hem edge to a shared apex at
        ' (-dFrontNeck, dFrontNeck + length), directly above the neck centre.
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -((iFinLength * 0.33) + (dFrontNeck * 2))
        dpP0.Y = 0
        dpP1.X = -((iFinLength * 0.33) + (dFrontNeck * 2))
        dpP1.Y = 0.25
        dpP2.X = -dFrontNeck
        dpP2.Y = dFrontNeck + (iFinLength)
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = iFinLength * 0.75
        dpP1.X = -(dFrontNeck * 2)
        dpP1.Y = dFrontNeck
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength / 2
        gsPieceName = "Petal Capelet"
        DrawStyleText(dpP0, 100)

        ' The facing is a box one unit wider than the neck on each side and dFrontNeck + 8 high.
        ' It redraws the same half circle so its neck matches the petal's.
        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = dFrontNeck + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((dFrontNeck * 2) + 1)
        dpP0.Y = 0
        dpP1.X = -((dFrontNeck * 2) + 1)
        dpP1.Y = dFrontNeck + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1
        dpP0.Y = dFrontNeck + 8
        dpP1.X = -((dFrontNeck * 2) + 1)
        dpP1.Y = dFrontNeck + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((dFrontNeck * 2) + 1)
        dpP0.Y = 0
        dpP1.X = -(dFrontNeck * 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -dFrontNeck
        dpP0.Y = dFrontNeck
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck + 6
        DrawCF(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        CircleMarking(dpP1)

        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = dFrontNeck
        dpP1.X = -(dFrontNeck * 2)
        dpP1.Y = dFrontNeck + 6
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -dFrontNeck
        dpP0.Y = 7
        gsPieceName = "Petal Capelet - Facing"
        DrawText(dpP0, 104)

        ' The binding is a strip 0.75 high and as long as the neck arc, cut on the 45 degree bias.
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = dArcLength
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = dArcLength
        dpP0.Y = 0.75
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dArcLength / 2
        dpP0.Y = 0.25
        dpP1.X = dArcLength / 2
        dpP1.Y = 1
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = 1
        dpP0.Y = 0.375
        gsPieceName = "Petal Capelet - Neck Binding"
        DrawText(dpP0, 101)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)

        ' The facing drops 17 and moves left by the neck width, and the binding drops 6.
        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = -17
        SeparatePieces(104, dpP0)
        dpP0.X = 0
        dpP0.Y = -6
        SeparatePieces(101, dpP0)

    End Sub

    Friend Sub GatheredCloak()

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)

        ' The neck points are set before the helper calls, because CalcNeckLength takes them as
        ' arguments.
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        ' FrontFinLength is set negative so the hem lies below the origin. This overwrites the
        ' module field.
        FrontFinLength = -udtSetting.FinLength

        CalcNeckline()
        CalcNeckShoulderPoints()
        GetExtensions(FExtension, 0)
        CalcNeckLength(CfNeckPt, CbNeckPt)

        CfHem.X = 0
        CfHem.Y = FrontFinLength
        HemAllowance = udtSetting.SeamAll

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' CbNeckPt is replaced by the point one front-plus-back neck length along the arc through
        ' gdpFNeckPt, and is then raised by the back neck length.
        LocatePtArc(CfNeckPt, dpP1, gdpFNeckPt, gdFNeckLength + gdBNeckLength, CbNeckPt)
        CbNeckPt.Y = CbNeckPt.Y + gdBNeckLength
        ' The centre-back hem sits level with the new centre-back neck point, moved left by the
        ' neck's height above the hem (CfNeckPt.Y + FinLength). For example, a neck point at 14
        ' and a length of 30 put it 44 to the left.
        CbHem.X = (CbNeckPt.X - (CfNeckPt.Y + udtSetting.FinLength))
        CbHem.Y = CbNeckPt.Y
        DrawCenterFront(FrontFinLength, FExtension, HemAllowance, 100, colUFront)

        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y - 0.25
        AddArcBP(CfNeckPt, dpP1, CbNeckPt)
        ' DrawCenterFront has already run with the helper lengths. From here on, both globals hold
        ' half the drawn neck arc, and any code run after this sub sees those halves.
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, CbNeckPt) / 2
        gdBNeckLength = gdFNeckLength
        AddLineBP(CbNeckPt, CbHem)
        dpP1.X = CfHem.X - 0.25
        dpP1.Y = CfHem.Y
        AddArcBP(CfHem, dpP1, CbHem)

        dpP0.X = -5
        dpP0.Y = CfNeckPt.Y - 3
        gsPieceName = "Cloak Front/Back"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

    End Sub

End Module
