''' <summary>
''' Drafts a set of historic collar, hood, ruff and collar-band pattern pieces, one Friend Sub per
''' piece, for the active CAD drawing. Each sub selects layer 116 with colUCollar or layer 117 with
''' colLCollar before any drawing call. It then derives points from the neck lengths gdFNeckLength
''' and gdBNeckLength and from udtMeas, udtSetting or udtAccess, and draws lines, arcs and markings
''' through the shared Add/Locate helpers. Each sub sets gsPieceName just before its label call and
''' adds seams on the same layer only when udtSetting.SeamAll is above zero. The module-level points
''' are scratch storage that every sub overwrites, so each sub assigns them before reading them.
''' </summary>
Module modHistoricCollars
    'Historic Collars
    '3/2015

    'Gown Collar
    'Plastron
    'Pointed Collar
    'Red Riding Hood Hood
    'Pelerine Collar
    'Surcote Collar
    'Fitted Hood
    'Pointed Hood
    'Ruff
    'Collar Band
    'Scalloped Collar

    Private dpP0 As Point2d
    ''' <summary>
    ''' Together with dpP0 above, dpP1 and dpP2 are scratch points shared by every sub; any value
    ''' left from an earlier sub is overwritten before use.
    ''' </summary>
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Extension width for the flat band beyond centre front, set as ButtonWidth / 2 + 0.5; a 1
    ''' inch button width gives a 1.0 inch band.
    ''' </summary>
    Private dExtension As Double
    ''' <summary>
    ''' These named neck and style points and P0 to P5 are module-level, so a sub that reads one
    ''' without assigning it first would see whatever the previously run sub left there.
    ''' </summary>
    Dim CbStylePt As Point2d
    Dim CbNeckPt As Point2d
    Dim CfNeckPt As Point2d
    Dim CfStylePt As Point2d
    Dim ShldNeckPt As Point2d
    Dim ShldStylePt As Point2d
    Dim DartPoint As Point2d
    ''' <summary>
    ''' Reused as a temporary length by several subs; dAngle holds the angle returned by INCHtoRAD
    ''' for the sub that last set it.
    ''' </summary>
    Dim LegLength As Double
    Dim dAngle As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim FShldNeck As Point2d
    Dim BShldNeck As Point2d

    Friend Sub FifteenGownCollar()

        '15th Century Gown Collar
        '6/5/2012

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        ' The neck edge runs up the Y axis: N at the origin, C at the front neck length, and B at
        ' the front plus back neck length; with lengths of 4 and 3, C is (0,4) and B is (0,7).
        Dim ptN As Point2d
        Dim ptC As Point2d

        ptN.X = 0.0
        ptN.Y = 0.0

        ptC.X = 0
        ptC.Y = gdFNeckLength

        Dim ptB As Point2d
        ptB.X = 0
        ptB.Y = gdFNeckLength + gdBNeckLength

        AddLineBP(ptC, ptN)


        ' The outer corner sits one collar width left of N, so with a width of 3, P1 is (-3,0).
        P1.X = -udtSetting.CollarWidth
        P1.Y = 0

        AddLineBP(ptN, P1)
        AddLineBP(ptC, ptB)

        RectangleMarking(ptC)
        RectangleMarking(ptB)

        ' P0 is twice the collar width left of C and is the middle point of the outer arc from P1
        ' to B; with a width of 3 and C at (0,4), P0 is (-6,4).
        P0.X = ptC.X - udtSetting.CollarWidth * 2
        P0.Y = ptC.Y

        AddArcBP(P1, P0, ptB)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If


        'Text
        dpP0.X = P0.X + 0.5
        dpP0.Y = P0.Y
        gsPieceName = "Collar"
        DrawText(dpP0, 116)

    End Sub

    Friend Sub Plastron()

        'Historic - Plastron Collar
        '10/20/11

        'Set up layers and colors
        Dim Extra As Double = 0
        Dim NckDp As Double = 0
        gActiveCAD.SetLayer(-1, 117)
        gActiveCAD.SetColor(-1, colLCollar)

        BustCupAdjustment(NckDp)

        CfNeckPt.X = 0
        ' Centre front neck height is Cf minus the front neck depth plus twice NckDp; for example
        ' Cf 14, depth 3 and NckDp 0 give 11.
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + NckDp * 2


        Extra = Math.Abs(gdpFNeckPt.X)

        dpP0.X = CfNeckPt.X
        dpP0.Y = 0

        ' Measured from the origin toward gdpFNeckPt by the neck height, giving P0; its distance
        ' from the origin is stored as LegLength.
        Locate(dpP0, gdpFNeckPt, CfNeckPt.Y, P0)


        LegLength = LINELENGTH(dpP0, P0) 'neck to here is front neck drop

        ' P0 moves 2 further left and P1 takes the absolute X at the same height; when the shifted
        ' X is zero or less, P1 mirrors P0 across X = 0 (e.g. -1 becomes -3 and 3).
        P0.X = (P0.X) - 2
        P1.X = Math.Abs(P0.X)
        P1.Y = P0.Y

        DrawCF(P0, P1)

        ' The top edge is drawn at Y = 0 between X = -2 and X = 2, with each end joined down to P0
        ' or P1.
        dpP0.X = -2
        dpP0.Y = 0
        AddLineBP(dpP0, P0)

        dpP1.X = 2
        dpP1.Y = 0
        AddLineBP(P1, dpP1)

        dpP0.X = -2
        dpP0.Y = 0
        dpP1.X = 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The bottom edge repeats the top at Y = 2 * P0.Y, so P0 and P1 sit halfway between the
        ' two edges.
        dpP0.X = -2
        dpP0.Y = P0.Y * 2
        AddLineBP(dpP0, P0)

        dpP1.X = 2
        dpP1.Y = P0.Y * 2
        AddLineBP(P1, dpP1)

        dpP0.X = -2
        dpP0.Y = P0.Y * 2
        dpP1.X = 2
        dpP1.Y = P0.Y * 2
        AddLineBP(dpP0, dpP1)


        dpP0.X = -1
        dpP0.Y = (CfNeckPt.Y) - 1

        gsPieceName = "Plastron"
        DrawText(dpP0, 117)


        dpP0.X = 0
        dpP0.Y = (CfNeckPt.Y) - 0.25

        gsPieceName = "Foldline"
        DrawTextToAngle(dpP0, 0)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(117, colLCollar, False)
        End If

    End Sub

    Friend Sub PointedCollar()

        Dim ptC As Point2d
        Dim tempX As Double = 0

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        ' A Vee front neckline uses the back neck plus half the front neck length as the
        ' horizontal reach; otherwise the back neck plus the full Cf measurement is used. With a
        ' back neck of 3, a front neck of 4 and Cf of 14, that gives 5 or 17.
        Select Case udtStyle.FNeckline
            Case CWLB.eFrontNeckline.Vee
                tempX = gdBNeckLength + gdFNeckLength / 2
            Case Else
                tempX = gdBNeckLength + udtMeas.Cf

        End Select


        CfNeckPt.X = tempX
        CfNeckPt.Y = 0
        CbNeckPt.X = 0
        CbNeckPt.Y = 0
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0


        ptC.X = tempX
        ptC.Y = udtSetting.CollarWidth

        Dim ptB As Point2d
        ptB.X = 0
        ptB.Y = udtSetting.CollarWidth

        'find front neckpt
        dAngle = INCHtoRAD(ShldNeckPt, CfNeckPt, udtMeas.Cf)
        LinePt(ShldNeckPt, CfNeckPt, gdFNeckLength, -dAngle, CfNeckPt)

        'mark neckpts
        dpP1.X = (CbNeckPt.X) + 0.25
        dpP1.Y = CbNeckPt.Y
        LocatePtArc(CbNeckPt, dpP1, CfNeckPt, tempX, CfNeckPt)

        dpP1.X = (ShldNeckPt.X) + 0.25
        dpP1.Y = ShldNeckPt.Y
        ' P0 is a 0.375 step from the front neck point turned through -gdRAngle, and P1 is a
        ' further CollarPoint step turned the same way, forming the collar's point.
        LocatePtArc(CfNeckPt, dpP1, ShldNeckPt, 0.375, P0)
        LinePt(CfNeckPt, P0, 0.375, -gdRAngle, P0)

        LocatePtArc(P0, dpP1, ShldNeckPt, udtSetting.CollarPoint, P1)
        LinePt(P0, P1, udtSetting.CollarPoint, -gdRAngle, P1)

        'marking for button width
        Locate(CfNeckPt, P1, udtSetting.CollarWidth, ptC)
        ' The centre back line runs from SeamAll below the neck edge to SeamAll beyond the outer
        ' edge, so it spans both seam allowances.
        dpP0.x = 0d : dpP0.y = -udtSetting.SeamAll
        dpP1.x = ptB.x : dpP1.y = ptB.y + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        dpP0.x = 0.125 : dpP0.y = udtSetting.CollarWidth / 2
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        'draw collar neck
        dpP1.X = (ptB.X) + 0.25
        dpP1.Y = ptB.Y
        ' The outer edge arcs from the centre back top (at CollarWidth) to the collar point P1,
        ' and a straight line returns from P1 to the front neck.
        AddArcBP(ptB, dpP1, P1)
        AddLineBP(P1, CfNeckPt)

        dpP1.X = (CbNeckPt.X) + 0.25
        dpP1.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP1, CfNeckPt)

        ' The shoulder neck point is re-found at the back neck length along the finished neck arc
        ' before it is marked, so the mark lies on the drawn curve.
        LocatePtArc(CbNeckPt, dpP1, CfNeckPt, gdBNeckLength, ShldNeckPt)
        FilledRectangleMarking(ShldNeckPt)
        DrawDiamondMarking(CfNeckPt)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If


        'Text
        dpP0.X = 1
        dpP0.Y = udtSetting.CollarWidth - 0.5
        gsPieceName = "Collar"
        DrawText(dpP0, 116)


    End Sub

    Friend Sub RedRidingHood()

        'Red Riding Hood
        '4/27/2015

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Hood height and back reach are three quarters of the Cb measurement; Cb 16 gives 12.
        Dim Len As Double = udtMeas.Cb * 0.75
        dpP0.X = 0
        dpP0.Y = 0
        ' A straight back neck runs from the origin to the back neck length, and the shoulder is
        ' marked at its end.
        dpP1.X = gdBNeckLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        FilledRectangleMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0
        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = 0
        ' dpP2 is the far point given to LocatePtArc; the front neck arc starts at the shoulder
        ' and ptD is located at the front neck length along it.
        dpP2.X = gdFNeckLength + gdBNeckLength + 3
        dpP2.Y = -1.25

        Dim ptD As Point2d
        LocatePtArc(dpP0, dpP1, dpP2, gdFNeckLength, ptD)
        AddArcBP(dpP0, dpP1, ptD)
        ' The front edge rises straight from ptD to height Len.
        dpP1.X = ptD.X
        dpP1.Y = Len
        AddLineBP(ptD, dpP1)
        DrawDiamondMarking(ptD)


        ' The top edge runs from the front edge back to X = -Len. The back curve then arcs from
        ' the origin through (-0.125, 0.25) to (-Len, Len); with Len 12 it ends at (-12, 12).
        dpP0.X = ptD.X
        dpP0.Y = Len
        dpP1.X = -Len
        dpP1.Y = Len
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.125
        dpP1.Y = 0.25
        dpP2.X = -Len
        dpP2.Y = Len
        AddArcBP(dpP0, dpP1, dpP2)

        'Text
        dpP0.X = 4
        dpP0.Y = Len / 2
        gsPieceName = "Hood"
        DrawText(dpP0, 116)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If

    End Sub

    Friend Sub PelerineCollar()

        'Pelerine Collar
        '02/2012

        'set up variables
        Dim ptG As Point2d = New Point2d ' For the collar band corner
        Dim ptH As Point2d = New Point2d ' For the Back Neck Pt
        Dim ptI As Point2d = New Point2d ' For the Front Neck Pt
        Dim ptM As Point2d = New Point2d ' For the FoldLine Pt.
        Dim TotalLegLen As Double = 0

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 117)
        gActiveCAD.SetColor(-1, colLCollar)

        ' Band extension is half the button width plus 0.5, as in ScallopedCollar.
        dExtension = udtSetting.ButtonWidth / 2 + 0.5

        'ptI holds the Center Front Point.
        ptI.X = 0
        ptI.Y = 0

        'ptM holds the fold line point for the collar.
        ptM.X = udtSetting.CollarWidth / 1
        ptM.Y = -(udtSetting.CollarWidth * 2)

        'ptH holds the Center Back Point.
        ptH.X = -(gdBNeckLength / 1)
        ptH.Y = gdFNeckLength + (udtSetting.CollarWidth)

        'Draw the pattern
        DrawCF(ptI, ptM)
        TotalLegLen = LINELENGTH(ptI, ptM)
        ' Each end of the centre front line is stepped dExtension along it and turned a right
        ' angle, in opposite directions at the two ends, giving the corners of the flat band drawn
        ' by the next three lines.
        Locate(ptI, ptM, dExtension, dpP0)
        LinePt(ptI, dpP0, dExtension, gdRAngle, dpP0)
        Locate(ptM, ptI, dExtension, dpP1)
        LinePt(ptM, dpP1, dExtension, -gdRAngle, dpP1)
        AddLineBP(ptI, dpP0)
        AddLineBP(ptM, dpP1)
        AddLineBP(dpP0, dpP1)

        'draw back neck
        dpP0.X = -0.25
        dpP0.Y = 0
        LocatePtArc(ptI, dpP0, ptH, gdFNeckLength + gdBNeckLength, ptH)
        AddArcBP(ptH, dpP0, ptI)

        ' The band corner lies twice the collar width left of the centre back point, at the same
        ' height.
        ptG.X = (ptH.X) - (udtSetting.CollarWidth * 2)
        ptG.Y = ptH.Y
        AddLineBP(ptH, ptG)

        'draw collar band
        LegLength = LINELENGTH(ptM, ptG)
        LocateMid(ptM, ptG, P0) ' Find middle point of leg
        ' Find point to help curve upper left corner of leg
        Locate(ptM, ptG, LegLength / 3, P1)
        Locate(ptG, ptM, LegLength / 3, P2)

        dpP0.X = (P2.X - 0.25)
        dpP0.Y = (P2.Y + 0.1)
        AddArcBP(ptG, dpP0, P2)

        LegLength = LINELENGTH(P1, P2)
        LinePt(P0, P1, LegLength / 2, -gdRAngle, P0) ' Find point to start arc at
        dpP0.X = P2.X
        dpP0.Y = (P2.Y - 0.25)
        AddArcBP(P2, dpP0, P0)

        dpP0.X = (P1.X - 0.375)
        dpP0.Y = (P1.Y - 0.125)
        AddArcBP(P1, dpP0, P0)

        dpP0.X = (ptM.X - 0.25)
        dpP0.Y = (ptM.Y + 0.1)
        AddArcBP(ptM, dpP0, P1)

        'text
        dpP0.X = -3
        dpP0.Y = -3
        gsPieceName = "Collar"
        DrawText(dpP0, 117)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(117, colLCollar, True)
        End If

    End Sub

    Friend Sub SurcoteCollar()

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        Dim LENGTH As Double
        Dim ptC As Point2d
        Dim tmpX As Integer = 2

        LENGTH = gdBNeckLength + gdFNeckLength
        CfNeckPt.X = LENGTH
        CfNeckPt.Y = 0
        CbNeckPt.X = 0
        CbNeckPt.Y = 0
        ShldNeckPt.X = gdBNeckLength
        ShldNeckPt.Y = 0

        ' The front outer corner is 2 short of the full neck length and 1 below the collar width,
        ' so the edge tapers toward the front; a length of 7 and width of 3 give (5, 2).
        ptC.X = LENGTH - 2
        ptC.Y = udtSetting.CollarWidth - 1

        Dim ptB As Point2d
        ptB.X = 0
        ptB.Y = udtSetting.CollarWidth

        'find front neckpt
        dAngle = INCHtoRAD(ShldNeckPt, CfNeckPt, 3)
        LinePt(ShldNeckPt, CfNeckPt, gdFNeckLength, -dAngle, CfNeckPt)

        'mark neckpts
        dpP1.X = (CbNeckPt.X) + 0.25
        dpP1.Y = CbNeckPt.Y
        ' The front neck point is placed at the full neck length along the neck arc, and the front
        ' edge later runs straight from it to ptC.
        LocatePtArc(CbNeckPt, dpP1, CfNeckPt, LENGTH, CfNeckPt)

        dpP0.x = 0d : dpP0.y = -udtSetting.SeamAll
        dpP1.x = ptB.x : dpP1.y = ptB.y + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        dpP0.X = 0.125 : dpP0.y = udtSetting.CollarWidth / 2
        DrawPlaceOnFoldText(dpP0, gdRAngle)
        'draw collar neck
        dpP1.X = (ptB.X) + 0.25
        dpP1.Y = ptB.Y
        AddArcBP(ptB, dpP1, ptC)

        dpP1.X = (CbNeckPt.X) + 0.25
        dpP1.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP1, CfNeckPt)

        LocatePtArc(CbNeckPt, dpP1, CfNeckPt, gdBNeckLength, ShldNeckPt)
        FilledRectangleMarking(ShldNeckPt)
        DrawDiamondMarking(CfNeckPt)
        AddLineBP(CfNeckPt, ptC)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If


        'Text
        dpP0.X = 2
        dpP0.Y = udtSetting.CollarWidth - 1
        gsPieceName = "Collar"
        DrawText(dpP0, 116)

    End Sub

    Friend Sub FittedHoodWithCasing()

        'Fitted Hood With Casing
        '3/30/2015
        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        Dim Len As Double = udtMeas.Cb * 0.75
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = gdBNeckLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        FilledRectangleMarking(dpP1)

        dpP0.X = gdBNeckLength
        dpP0.Y = 0
        dpP1.X = gdBNeckLength + 0.25
        dpP1.Y = 0
        ' Unlike RedRidingHood, the front neck arc's far point has no extra 3 added to X.
        dpP2.X = gdFNeckLength + gdBNeckLength
        dpP2.Y = -1.25

        Dim ptD As Point2d
        LocatePtArc(dpP0, dpP1, dpP2, gdFNeckLength, ptD)
        AddArcBP(dpP0, dpP1, ptD)
        dpP1.X = ptD.X
        dpP1.Y = Len
        AddLineBP(ptD, dpP1)
        DrawDiamondMarking(ptD)

        ' A circle mark sits 0.5 in from the front edge and 2 above the front neck point.
        dpP0.X = ptD.X - 0.5
        dpP0.Y = ptD.Y + 2
        CircleMarking(dpP0)

        dpP0.X = ptD.X
        dpP0.Y = Len
        ' The top edge only reaches halfway to the front edge. Two arcs, from that point and from
        ' the origin, meet at (-0.5, Len/2) to round the back of the hood.
        dpP1.X = ptD.X / 2
        dpP1.Y = Len
        AddLineBP(dpP0, dpP1)

        dpP0.X = ptD.X / 2
        dpP0.Y = Len
        dpP1.X = ptD.X / 2 - 0.25
        dpP1.Y = Len
        dpP2.X = -0.5
        dpP2.Y = Len / 2
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0.25
        dpP2.X = -0.5
        dpP2.Y = Len / 2
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = ptD.X
        dpP0.Y = Len
        dpP1.X = ptD.X + 1
        dpP1.Y = Len
        dpP0.X = ptD.X + 1
        dpP0.Y = Len
        dpP1.X = ptD.X + 1
        dpP1.Y = ptD.Y
        dpP0.X = ptD.X + 1
        dpP0.Y = ptD.Y

        'Text
        dpP0.X = 4
        dpP0.Y = Len / 2
        gsPieceName = "Fitted Hood"
        DrawText(dpP0, 116)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If

    End Sub

    Friend Sub PointedHood()

        'Hood Pointed
        '06/11/2008*14

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)


        'Step 1  Draw basic hood pattern with one center seam
        ' first find the basic shoulder length
        ' draw basic hood pattern

        Dim Len As Double = udtAccess.Height
        Dim ptD As Point2d
        Dim wid As Double = udtAccess.Depth
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = wid / 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = (wid / 2)
        dpP0.Y = 0
        dpP1.X = (wid / 2) + 0.25
        dpP1.Y = 0
        dpP2.X = wid + 3
        dpP2.Y = -1.25
        LocatePtArc(dpP0, dpP1, dpP2, wid / 2, ptD)
        AddArcBP(dpP0, dpP1, ptD)
        dpP1.X = ptD.X
        dpP1.Y = Len
        AddLineBP(ptD, dpP1)

        dpP0.X = ptD.X
        dpP0.Y = Len
        dpP1.X = -Len
        dpP1.Y = Len
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.125
        dpP1.Y = 0.25
        dpP2.X = -Len
        dpP2.Y = Len
        AddArcBP(dpP0, dpP1, dpP2)

        'Text
        dpP0.X = 4
        dpP0.Y = Len / 2
        gsPieceName = "Hood"
        DrawText(dpP0, 116)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If


    End Sub

    Friend Sub SixteenLateGownRuff()

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        Dim NeckRuff As Double = udtSetting.CollarWidth
        Dim InnerRadius As Double
        Dim Circum As Double
        Dim Ruff As Double = udtSetting.CollarWidth
        ' The ruff edge is six times the neck circumference, and InnerRadius is that length
        ' divided by 2π. For a 14 inch neck, 84 / 6.283 gives about 13.37.
        Circum = udtMeas.NeckCir * 6

        InnerRadius = Circum / (3.14159265358979 * 2)

        ' The inner arc passes through the left, bottom and right points of a circle centred at
        ' (NeckRuff, NeckRuff). This gives a half circle whose length is half of Circum, three
        ' neck circumferences.
        dpP0.X = NeckRuff - InnerRadius
        dpP0.Y = NeckRuff
        dpP1.X = NeckRuff
        dpP1.Y = NeckRuff - InnerRadius
        dpP2.X = NeckRuff + InnerRadius
        dpP2.Y = NeckRuff
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = NeckRuff - InnerRadius
        dpP0.Y = NeckRuff
        ' The two side lines join the inner half circle to an outer one whose radius is larger by
        ' the collar width Ruff.
        dpP1.X = NeckRuff - InnerRadius - Ruff
        dpP1.Y = NeckRuff
        AddLineBP(dpP0, dpP1)


        dpP0.X = NeckRuff + InnerRadius
        dpP0.Y = NeckRuff
        dpP1.X = NeckRuff + InnerRadius + Ruff
        dpP1.Y = NeckRuff
        AddLineBP(dpP0, dpP1)

        dpP0.X = NeckRuff - InnerRadius - Ruff
        dpP0.Y = NeckRuff
        dpP1.X = NeckRuff
        dpP1.Y = NeckRuff - InnerRadius - Ruff
        dpP2.X = NeckRuff + InnerRadius + Ruff
        dpP2.Y = NeckRuff
        AddArcBP(dpP0, dpP1, dpP2)

        'Text
        dpP0.X = NeckRuff - InnerRadius - Ruff + 0.5
        dpP0.Y = NeckRuff - 1
        gsPieceName = "Ruff"
        DrawText(dpP0, 116)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(116, colUCollar, True)
        End If


    End Sub

    Friend Sub RuffCollarBand()

        '16th Century Late Gown Ruff
        '3/31/16

        Dim band As Double = 0
        Dim NeckRuff As Double = 0

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 117)
        gActiveCAD.SetColor(-1, colLCollar)

        ' The band is a 0.5 tall rectangle, one inch longer than the neck circumference; a 14 inch
        ' neck gives 15 by 0.5.
        band = 0.5
        NeckRuff = udtMeas.NeckCir + 1

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = band
        AddLineBP(dpP0, dpP1)

        dpP0.X = NeckRuff
        dpP0.Y = 0
        dpP1.X = NeckRuff
        dpP1.Y = band
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = NeckRuff
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP1.X = NeckRuff
        dpP1.Y = band
        dpP0.X = 0
        dpP0.Y = band
        AddLineBP(dpP0, dpP1)

        dpP1.X = NeckRuff
        dpP1.Y = band
        dpP0.X = 0
        dpP0.Y = band
        DrawMarkings(dpP0, dpP1)

        'text
        dpP0.X = gdBNeckLength + 3
        dpP0.Y = band / 2
        gsPieceName = "Collar Band"
        AddTextBP(dpP0, gsPieceName)


        'seams
        If udtSetting.SeamAll > 0# Then
            ' Seams are added while the band still lies along X, and the piece is then rotated 90
            ' degrees about the origin.
            AddSeams(117, colLCollar, False)
        End If

        dpP0.X = 0
        dpP0.Y = 0
        RotatePieces(117, dpP0, 90)

    End Sub

    Friend Sub ScallopedCollar()

        ' Setting up variables for the collar
        Dim ptA As Point2d = New Point2d ' For the Back Neck Pt
        Dim ptB As Point2d = New Point2d ' For the Front Neck Pt
        Dim ptC As Point2d = New Point2d ' For the FoldLine Pt.
        Dim ptM As Point2d = New Point2d ' Use this variable to hold a point in computing
        Dim dScallopDeep As Double = 0
        Dim dSeg As Double = 1

        ' Set up layers and colors
        gActiveCAD.SetLayer(-1, 117)
        gActiveCAD.SetColor(-1, colLCollar)

        dExtension = udtSetting.ButtonWidth / 2 + 0.5

        'ptB holds the Center Front Point.
        ptB.X = 0
        ptB.Y = 0

        'ptC holds the fold line point for the collar.
        ptC.X = 0
        ptC.Y = -udtSetting.CollarWidth

        'ptA holds the Center Back Point.
        ptA.X = -(gdBNeckLength / 1)
        ptA.Y = gdFNeckLength + udtSetting.CollarWidth

        'draw back neck
        dpP0.X = -0.25
        dpP0.Y = 0
        LocatePtArc(ptB, dpP0, ptA, gdFNeckLength + gdBNeckLength, ptA)
        AddArcBP(ptA, dpP0, ptB)

        'draw collar band
        LocatePtArc(ptA, dpP0, ptB, 0.25, P0)
        LinePt(ptA, P0, 0.25, -gdRAngle, P0)
        Locate(ptA, P0, udtSetting.CollarWidth, ptM)

        AddLineBP(ptA, ptM)
        dpP0.X = (-0.25)
        dpP0.Y = ptC.Y

        ' The outer arc from the fold point to ptM uses (-0.25, ptC.Y) as its middle point. Its
        ' length is split into six equal scallops, so a 12 inch edge gives 2 inch scallops.
        LegLength = LENGTHOFARC(ptC, dpP0, ptM)
        dScallopDeep = LegLength / 6

        'Start at fold line
        LocatePtArc(ptC, dpP0, ptM, dScallopDeep, P0)
        LocateMid(ptC, P0, P1)
        Locate(P1, P0, dSeg, P2)
        LinePt(P1, P2, dSeg, gdRAngle, P2)
        AddArcBP(ptC, P2, P0)

        LocatePtArc(ptC, dpP0, ptM, dScallopDeep * 2, P1)
        LocateMid(P0, P1, P2)
        Locate(P2, P1, dSeg, P3)
        LinePt(P2, P3, dSeg, gdRAngle, P2)
        AddArcBP(P0, P2, P1)

        LocatePtArc(ptC, dpP0, ptM, dScallopDeep * 3, P0)
        LocateMid(P0, P1, P2)
        Locate(P2, P1, dSeg, P3)
        LinePt(P2, P3, dSeg, -gdRAngle, P2)
        AddArcBP(P0, P2, P1)
        LocatePtArc(ptC, dpP0, ptM, dScallopDeep * 4, P1)
        LocateMid(P0, P1, P2)
        Locate(P2, P1, dSeg, P3)
        LinePt(P2, P3, dSeg, gdRAngle, P2)
        AddArcBP(P0, P2, P1)

        LocatePtArc(ptC, dpP0, ptM, dScallopDeep * 5, P0)
        LocateMid(P0, P1, P2)
        Locate(P2, P1, dSeg, P3)
        LinePt(P2, P3, dSeg, -gdRAngle, P2)
        AddArcBP(P0, P2, P1)

        ' The last scallop closes from the fifth division point to ptM itself.
        LocateMid(P0, ptM, P2)
        Locate(P2, ptM, dSeg, P3)
        LinePt(P2, P3, dSeg, gdRAngle, P2)
        AddArcBP(P0, P2, ptM)

        DrawMarkings(ptB, ptC)

        'Draw flat bands

        dpP0.X = ptB.X + dExtension
        dpP0.Y = ptB.Y
        dpP1.X = ptC.X + dExtension
        dpP1.Y = ptC.Y
        AddLineBP(dpP0, dpP1)
        AddLineBP(ptB, dpP0)
        AddLineBP(ptC, dpP1)

        'text
        dpP0.X = -2
        dpP0.Y = -1
        gsPieceName = "Collar"
        DrawText(dpP0, 117)

        'seams
        If udtSetting.SeamAll > 0# Then
            AddSeams(117, colLCollar, True)
        End If

        ' After seams are added, SeparatePieces is given layer 117 and the offset (15, 10).
        dpP0.X = 15
        dpP0.Y = 10
        SeparatePieces(117, dpP0)

    End Sub

End Module
