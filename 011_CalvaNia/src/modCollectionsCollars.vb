''' <summary>
''' Drafts collar pattern pieces as CAD lines, arcs, markings and labels, reading shared
''' measurement, setting and style records and body points such as gdpFNeckPt and gdpBShldPt. Each
''' public sub picks a layer and colour, builds points step by step through the drawing helpers,
''' draws the outline, names the piece through gsPieceName and DrawText, and adds seams only when
''' SeamAll is above zero. Several subs then call SeparatePieces to move a layer away from the
''' others. The module fields are scratch values reused across the subs, so a value left by one call
''' can still be there in the next. CapeCollar and BerthaCollar store the front shoulder length in
''' gdFShLth, and ShoulderTiesCollar reads it.
''' </summary>
Module modCollectionsCollars
    ''' <summary>
    ''' Receives the result of each gActiveCAD.Last call that loads a handle into glEHandle0.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim dExtension As Double = 0
    Dim StandWidth As Double = 0, BackNeck As Double = 0, Depth As Double = 0, Ff As Double = 0
    Dim Cb As Double = 0, Fb As Double = 0, dStyleLineLength As Double = 0, LegLength As Double = 0
    ''' <summary>
    ''' The jabot and tie subs each declare a local OverlapAngle that hides this field, so their
    ''' dAngle uses the local value of zero.
    ''' </summary>
    Dim dAngle As Double = 0, FAngle As Double = 0, BAngle As Double = 0, OverlapAngle As Double = 0, YOffset As Double = 0, FExtension As Double = 0, BExtension As Double = 0
    Dim CbStylePt, CbNeckPt, CfNeckPt, CfStylePt, ShldNeckPt, ShldStylePt As Point2d
    Dim P0, P1, P2, P3, P4, P5, FShldNeck, BShldNeck As Point2d
    ''' <summary>
    ''' Filled by BerthaCollar for its front piece and then reused for its back piece.
    ''' </summary>
    Dim NeckPt, ShoulderPt, CfHem, CbHem As New Point2d

    ''' <summary>
    ''' Draws a vee jabot collar on layer 116: a straight neck edge from ShldNeckPt to CfNeckPt, a
    ''' jabot flap below the front, a back neckline swung about ShldNeckPt by dAngle, and an outer
    ''' style edge that closes the piece.
    ''' </summary>
    Friend Sub VeeJabotCollar()
        Dim OverlapAngle As Double = 0
        Dim CfNeck, CbNeck As Point2d

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        ' determine extension
        GetExtensions(FExtension, BExtension)
        ' For FNeckline 29 the front extension is zeroed, so dpP0 below starts on x = 0.
        If udtStyle.FNeckline = 29 Then FExtension = 0

        ' YOffset does not depend on the measurements: Cb expands to Depth + 0.375 + Cb/2, so Fb -
        ' Cb is 1 + BNeckDepth, and YOffset is 2.75 - 1 - BNeckDepth. With BNeckDepth 0.5, YOffset
        ' is 1.25.
        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth
        YOffset = Ff - (udtMeas.Cf) - (Fb - Cb)

        ' With gdBodyWidth 9 and gdpBNeckPt.x -6.75, BackNeck is 2.25. Taking Abs makes the result
        ' the same whichever side of zero the back neck point lies.
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.x)

        ShldNeckPt.x = gdpFNeckPt.x
        ' Ff - Cf is always 2.75, so this height is CollarWidth + 2.75.
        ShldNeckPt.y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)

        ' FindInt crosses the line from dpP0 through gdpFNeckPt with the line through P0 (0,0) and
        ' P1 (0,1), which is x = 0. LegLength is the distance from that crossing back to dpP0.
        dpP0.x = FExtension
        dpP0.y = udtMeas.Cf - udtSetting.FNeckDepth
        P0.x = 0
        P0.y = 0
        P1.x = 0
        P1.y = 1
        FindInt(dpP0, gdpFNeckPt, P0, P1, CfNeckPt)
        LegLength = LINELENGTH(CfNeckPt, dpP0)

        dpP1.x = 0
        dpP1.y = udtSetting.CollarWidth - udtSetting.FNeckDepth
        ' CfNeckPt is placed LegLength from dpP1 along the direction toward ShldNeckPt, so the
        ' front neck edge takes the leg length found above.
        Locate(dpP1, ShldNeckPt, LegLength, CfNeckPt)

        ' Find front angle
        dpP0.x = gdpFNeckPt.x - 2
        dpP0.y = gdpFNeckPt.y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)

        ' Find back angle
        dpP0.x = gdpBNeckPt.x + 2
        dpP0.y = gdpBNeckPt.y
        dpP1.x = gdpBNeckPt.x
        dpP1.y = gdpBNeckPt.y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)

        ' The front and back shoulder angles are added to a straight angle. With FAngle 20° and
        ' BAngle 15° this gives 215°, held in radians.
        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + OverlapAngle

        AddLineBP(ShldNeckPt, CfNeckPt)

        ' Must stay right after the AddLineBP above, so the handle fetched is that neck edge line
        ' and SetNumCopiesXData gives it a count of 3.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        FilledRectangleMarking(ShldNeckPt)

        Locate(CfNeckPt, ShldNeckPt, udtSetting.CollarWidth, P0)
        ' CfStylePt lies CollarWidth from CfNeckPt at a right angle to the neck edge. It is the
        ' front end of the outer style edge.
        LinePt(CfNeckPt, P0, udtSetting.CollarWidth, gdRAngle, CfStylePt)

        ' The jabot hangs from CfNeckPt. CbNeck lies Cf/2 straight below it, and the arc middle
        ' point sits 0.25 to the left of CbNeck, so the lower edge bows slightly.
        CbNeck.x = CfNeckPt.x
        CbNeck.y = CfNeckPt.y - udtMeas.Cf / 2
        dpP0.x = CbNeck.x - 0.25
        dpP0.y = CbNeck.y
        ' The negative distance places CfNeck Cf/4 beyond CfStylePt on the side away from
        ' CfNeckPt. LinePt then turns it by -15° about CfStylePt to slant the jabot side.
        Locate(CfStylePt, CfNeckPt, -(udtMeas.Cf / 4), CfNeck)
        LinePt(CfStylePt, CfNeck, udtMeas.Cf / 4, DEG2RAD(-15), CfNeck)
        DrawCF(CfNeckPt, CbNeck)
        DrawDiamondMarking(CfNeckPt)

        AddLineBP(CfStylePt, CfNeck)
        AddArcBP(CbNeck, dpP0, CfNeck)

        ' Center seam marks are drawn only when a seam allowance is set, once at the jabot foot
        ' and once at the front neck point.
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbNeck, udtSetting.SeamAll, False, 1)
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfNeckPt, udtSetting.SeamAll, True, 1.5)

        ' Locate  Back Neckline Point
        dpP0.x = gdpFNeckPt.x - BackNeck
        dpP0.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        ' Back Neckline Seam Point
        dpP1.x = gdpFNeckPt.x - BackNeck + 0.5
        dpP1.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        ' Draw neckline
        AddArcBP(CbNeckPt, dpP1, ShldNeckPt)

        LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)

        ' P0 ends as the point 0.25 along the arc measured from ShldNeckPt. P2 is then set
        ' CollarWidth out at a right angle and moved 0.1 left, and it serves as the middle point
        ' of the outer back arc.
        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)

        LinePt(P0, CbNeckPt, 0.25, gdRAngle, P2)
        Locate(P0, P2, udtSetting.CollarWidth, P2)
        P2.x = P2.x - 0.1

        ' A point at height YOffset, CollarWidth below the back neck start, is swung by the same
        ' dAngle to give CbStylePt. CbNeckPt to CbStylePt forms the center back edge.
        dpP1.x = gdpFNeckPt.x - BackNeck
        dpP1.y = 0 + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)

        AddLineBP(CbNeckPt, CbStylePt)

        ' P3 is set CollarWidth along the neck edge from ShldNeckPt, then turned a right angle the
        ' other way. It joins the outer back arc to the front style line, which closes the
        ' outline.
        Locate(ShldNeckPt, CfNeckPt, udtSetting.CollarWidth, P3)
        LinePt(ShldNeckPt, P3, udtSetting.CollarWidth, -gdRAngle, P3)
        AddArcBP(P3, P2, CbStylePt)
        AddLineBP(P3, CfStylePt)

        dpP0.x = P3.x + 1.5
        dpP0.y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, 116)

        ' Runs only after the whole outline on layer 116 is drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
    End Sub

    ''' <summary>
    ''' Draws a flat jabot collar. Its neck edge is a single arc through CbNeckPt and ShldNeckPt to
    ''' a front point found by arc length. No extension is applied here.
    ''' </summary>
    Friend Sub FlatJabotCollar()
        Dim OverlapAngle As Double = 0
        Dim dpP, JabotPt As Point2d

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)


        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth
        YOffset = Ff - (udtMeas.Cf) - (Fb - Cb)
        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.x)

        ShldNeckPt.x = gdpFNeckPt.x
        ShldNeckPt.y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)

        ' Find front angle
        dpP0.x = gdpFNeckPt.x - 2
        dpP0.y = gdpFNeckPt.y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)

        ' Find back angle
        dpP0.x = gdpBNeckPt.x + 2
        dpP0.y = gdpBNeckPt.y
        dpP1.x = gdpBNeckPt.x
        dpP1.y = gdpBNeckPt.y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)

        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + OverlapAngle

        ' dpP is only a seed at (0, CollarWidth - FNeckDepth). The LocatePtArc call below replaces
        ' it with the front end of the neck edge.
        dpP.x = 0
        dpP.y = udtSetting.CollarWidth - udtSetting.FNeckDepth

        ' Locate  Back Neckline Point
        dpP0.x = gdpFNeckPt.x - BackNeck
        dpP0.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        ' The new front point is found at gdFNeckLength + gdBNeckLength on the arc set by
        ' CbNeckPt, ShldNeckPt and the seed. This ties the collar's neck edge to the combined
        ' front and back neckline lengths.
        LocatePtArc(CbNeckPt, ShldNeckPt, dpP, gdFNeckLength + gdBNeckLength, dpP)
        AddArcBP(CbNeckPt, ShldNeckPt, dpP)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        FilledRectangleMarking(ShldNeckPt)

        CfStylePt.x = dpP.x - 1
        ' CollarWidth cancels, so the y value is -FNeckDepth. With FNeckDepth 0.5, CfStylePt is at
        ' y = -0.5, 1 unit left of dpP.
        CfStylePt.y = udtSetting.CollarWidth - udtSetting.FNeckDepth - udtSetting.CollarWidth

        Dim CbNeck As Point2d
        CbNeck.x = dpP.x
        CbNeck.y = dpP.y - udtMeas.Cf / 2
        dpP0.x = CbNeck.x - 0.25
        dpP0.y = CbNeck.y
        ' The jabot is built from dpP the same way VeeJabotCollar builds it from CfNeckPt: Cf/4
        ' past CfStylePt, then turned -15°.
        Locate(CfStylePt, dpP, -(udtMeas.Cf / 4), JabotPt)
        LinePt(CfStylePt, JabotPt, udtMeas.Cf / 4, DEG2RAD(-15), JabotPt)
        DrawCF(dpP, CbNeck)
        DrawDiamondMarking(dpP)

        AddLineBP(CfStylePt, JabotPt)
        AddArcBP(CbNeck, dpP0, JabotPt)


        ' Back Neckline Seam Point
        dpP1.x = gdpFNeckPt.x - BackNeck + 0.5
        dpP1.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        ' P0 is the point 0.25 along the back neck arc. It is pushed 0.25 at a right angle, then
        ' set CollarWidth from ShldNeckPt through that point, so it lies CollarWidth away from the
        ' shoulder neck point.
        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)

        LinePt(ShldNeckPt, P0, 0.25, gdRAngle, P0)
        Locate(ShldNeckPt, P0, udtSetting.CollarWidth, P0)


        dpP1.x = gdpFNeckPt.x - BackNeck
        dpP1.y = YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
        AddLineBP(CbNeckPt, CbStylePt)

        ' Repeats the CfStylePt coordinates as the start of the outer arc, which runs through P0
        ' to CbStylePt.
        dpP1.x = dpP.x - 1
        dpP1.y = udtSetting.CollarWidth - udtSetting.FNeckDepth - udtSetting.CollarWidth
        AddArcBP(dpP1, P0, CbStylePt)

        dpP0.x = P0.x + 1.5
        dpP0.y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, 116)

        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(dpP, udtSetting.SeamAll, True, 1)
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbNeck, udtSetting.SeamAll, False, 1)
    End Sub

    ''' <summary>
    ''' Draws the same vee collar as VeeJabotCollar, except that the front ends in a straight tie
    ''' neckfoldlength (15) long instead of a jabot.
    ''' </summary>
    Friend Sub VeeTiesCollar()
        Dim OverlapAngle As Double = 0
        Dim TieStylePt, TieEndPt As Point2d
        Dim neckfoldlength As Double = 15

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Determine the extension
        GetExtensions(FExtension, BExtension)
        If udtStyle.FNeckline = 29 Then FExtension = 0

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth
        YOffset = Ff - (udtMeas.Cf) - (Fb - Cb)

        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.x)

        ShldNeckPt.x = gdpFNeckPt.x
        ShldNeckPt.y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)

        dpP0.x = FExtension
        dpP0.y = udtMeas.Cf - udtSetting.FNeckDepth
        P0.x = 0
        P0.y = 0
        P1.x = 0
        P1.y = 1
        FindInt(dpP0, gdpFNeckPt, P0, P1, CfNeckPt)
        LegLength = LINELENGTH(CfNeckPt, dpP0)

        dpP1.x = 0
        dpP1.y = udtSetting.CollarWidth - udtSetting.FNeckDepth
        Locate(dpP1, ShldNeckPt, LegLength, CfNeckPt)

        ' Find front angle
        dpP0.x = gdpFNeckPt.x - 2
        dpP0.y = gdpFNeckPt.y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)

        ' Find back angle
        dpP0.x = gdpBNeckPt.x + 2
        dpP0.y = gdpBNeckPt.y
        dpP1.x = gdpBNeckPt.x
        dpP1.y = gdpBNeckPt.y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)

        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + OverlapAngle

        AddLineBP(ShldNeckPt, CfNeckPt)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        DrawDiamondMarking(CfNeckPt)

        FilledRectangleMarking(ShldNeckPt)

        Locate(CfNeckPt, ShldNeckPt, udtSetting.CollarWidth, P0)
        LinePt(CfNeckPt, P0, udtSetting.CollarWidth, gdRAngle, CfStylePt)

        ' Tie end
        Locate(CfNeckPt, ShldNeckPt, -neckfoldlength, TieEndPt)
        Locate(TieEndPt, CfNeckPt, udtSetting.CollarWidth, TieStylePt)
        LinePt(TieEndPt, TieStylePt, udtSetting.CollarWidth, gdRAngle, TieStylePt)
        AddLineBP(CfNeckPt, TieEndPt)
        AddLineBP(CfStylePt, TieStylePt)
        AddLineBP(TieEndPt, TieStylePt)

        ' Locate  Back Neckline Point
        dpP0.x = gdpFNeckPt.x - BackNeck
        dpP0.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        ' Back Neckline Seam Point
        dpP1.x = gdpFNeckPt.x - BackNeck + 0.5
        dpP1.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        ' Draw neckline
        AddArcBP(CbNeckPt, dpP1, ShldNeckPt)

        LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)

        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)

        LinePt(P0, CbNeckPt, 0.25, gdRAngle, P2)
        Locate(P0, P2, udtSetting.CollarWidth, P2)
        P2.x = P2.x - 0.1

        dpP1.x = gdpFNeckPt.x - BackNeck
        dpP1.y = 0 + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)

        AddLineBP(CbNeckPt, CbStylePt)

        Locate(ShldNeckPt, CfNeckPt, udtSetting.CollarWidth, P3)
        LinePt(ShldNeckPt, P3, udtSetting.CollarWidth, -gdRAngle, P3)
        AddArcBP(P3, P2, CbStylePt)
        AddLineBP(P3, CfStylePt)

        ' The label is offset by CollarWidth instead of the fixed 1.5 used in the jabot subs.
        dpP0.x = P3.x + udtSetting.CollarWidth
        dpP0.y = udtSetting.CollarWidth
        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, 116)

        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
    End Sub

    ''' <summary>
    ''' Draws the flat arc neck edge of FlatJabotCollar, then adds a straight bow end bowlength (6)
    ''' long at the front.
    ''' </summary>
    Friend Sub FlatTieCollar()
        Dim OverlapAngle As Double = 0
        Dim CfNeck, TieStylePt, TieEndPt As Point2d
        Dim bowlength As Double = 6

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cf / 3 * 2
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1 + udtSetting.BNeckDepth
        YOffset = Ff - (udtMeas.Cf) - (Fb - Cb)

        BackNeck = gdBodyWidth - Math.Abs(gdpBNeckPt.x)

        ShldNeckPt.x = gdpFNeckPt.x
        ShldNeckPt.y = udtSetting.CollarWidth + (Ff - udtMeas.Cf)

        ' Find front angle
        dpP0.x = gdpFNeckPt.x - 2
        dpP0.y = gdpFNeckPt.y
        FAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)

        ' Find back angle
        dpP0.x = gdpBNeckPt.x + 2
        dpP0.y = gdpBNeckPt.y
        dpP1.x = gdpBNeckPt.x
        dpP1.y = gdpBNeckPt.y
        BAngle = CalcAngle(dpP1, gdpBShldPt, dpP0)

        dAngle = DEG2RAD(180) + Math.Abs(FAngle) + Math.Abs(BAngle) + OverlapAngle

        CfNeck.x = 0
        CfNeck.y = udtSetting.CollarWidth - udtSetting.FNeckDepth

        ' Locate  Back Neckline Point
        dpP0.x = gdpFNeckPt.x - BackNeck
        dpP0.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP0)
        LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)

        ' The neck edge front point is found at the combined front and back neckline lengths along
        ' the arc, as in FlatJabotCollar.
        LocatePtArc(CbNeckPt, ShldNeckPt, CfNeck, gdFNeckLength + gdBNeckLength, CfNeck)
        AddArcBP(CbNeckPt, ShldNeckPt, CfNeck)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        DrawDiamondMarking(CfNeck)

        FilledRectangleMarking(ShldNeckPt)

        CfStylePt.x = CfNeck.x - 1
        ' CollarWidth cancels, leaving y = -FNeckDepth, 1 unit left of CfNeck.
        CfStylePt.y = udtSetting.CollarWidth - udtSetting.FNeckDepth - udtSetting.CollarWidth

        ' Back Neckline Seam Point
        dpP1.x = gdpFNeckPt.x - BackNeck + 0.5
        dpP1.y = udtSetting.CollarWidth + YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)

        LinePt(ShldNeckPt, P0, 0.25, gdRAngle, P0)
        Locate(ShldNeckPt, P0, udtSetting.CollarWidth, P0)


        dpP1.x = gdpFNeckPt.x - BackNeck
        dpP1.y = YOffset
        LegLength = LINELENGTH(ShldNeckPt, dpP1)
        LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
        AddLineBP(CbNeckPt, CbStylePt)

        dpP1.x = CfNeck.x - 1
        dpP1.y = udtSetting.CollarWidth - udtSetting.FNeckDepth - udtSetting.CollarWidth
        AddArcBP(dpP1, P0, CbStylePt)

        ' Bow end
        Locate(CfNeck, ShldNeckPt, -bowlength, TieEndPt)
        Locate(TieEndPt, CfNeck, udtSetting.CollarWidth, TieStylePt)
        LinePt(TieEndPt, TieStylePt, udtSetting.CollarWidth, gdRAngle, TieStylePt)
        AddLineBP(CfNeck, TieEndPt)
        AddLineBP(CfStylePt, TieStylePt)
        AddLineBP(TieEndPt, TieStylePt)

        dpP0.x = P0.x + 1.5
        dpP0.y = udtSetting.CollarWidth


        gsPieceName = udtStyleText.CollarStyle & " Collar"
        DrawText(dpP0, 116)

        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

    End Sub

    ''' <summary>
    ''' Drafts a two-piece cape collar: a front on layer 116 and a back on layer 117. Each piece
    ''' runs from the neckline drawn by the helper down the shoulder to a curved fold. At the end
    ''' the back layer is moved sideways.
    ''' </summary>
    Friend Sub CapeCollar()
        Try
            Dim dCollarFoldLth, dCollarWidth, YOffset As Double
            Dim FrontFoldPt, BackFoldPt, ShldNeck, ShldPt, CfEdgePt, CbEdgePt As Point2d


            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)

            GetCfNeckPoint(CfNeckPt)

            ' With Cf 15, Depth is 8. With ChestCir 36 and ChestEase 4, dCollarWidth is 10.5 and
            ' dCollarFoldLth is 10.5 + 2.625 = 13.125.
            Depth = udtMeas.Cf / 3 * 2 - 2
            dCollarWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5
            dCollarFoldLth = dCollarWidth + dCollarWidth / 4
            YOffset = Depth
            FrontFoldPt.x = -dCollarFoldLth
            FrontFoldPt.y = Depth

            ' The back fold is measured in from the body width. With gdBodyWidth 9 and the fold
            ' length 13.125, BackFoldPt.x is 3.625.
            BackFoldPt.x = -(gdBodyWidth - (dCollarFoldLth - 0.5))
            BackFoldPt.y = Depth

            CfEdgePt.x = 0
            CfEdgePt.y = YOffset

            DrawNecklineFront(0, YOffset, 0, 116, colUCollar)

            ShldNeck.x = gdpFNeckPt.x
            ShldNeck.y = gdpFNeckPt.y
            ShldPt.x = gdpFShldPt.x
            ' The shoulder end is dropped 0.5 below the bodice shoulder point. The resulting
            ' length is stored in gdFShLth for the back shoulder below and for ShoulderTiesCollar.
            ShldPt.y = gdpFShldPt.y + 0.5
            AddLineBP(ShldNeck, ShldPt)
            gdFShLth = LINELENGTH(ShldNeck, ShldPt)


            dpP0.x = FrontFoldPt.x
            dpP0.y = FrontFoldPt.y + 0.25
            ' The arc middle point lies 0.25 above FrontFoldPt, so the curve from the shoulder to
            ' the fold bows slightly.
            AddArcBP(ShldPt, dpP0, FrontFoldPt)

            ' The front edge runs from the center front at Depth to a point BustPoint left of it
            ' and 4 below, then on to the front fold.
            dpP0.x = -udtMeas.BustPoint
            dpP0.y = Depth - 4
            AddLineBP(CfEdgePt, dpP0)

            AddLineBP(dpP0, FrontFoldPt)

            dpP0.x = -3
            dpP0.y = Depth + 3

            gsPieceName = "Cape Collar Front"
            DrawText(dpP0, 116)


            DrawNecklineBack(YOffset, 117, colLCollar)
            gActiveCAD.SetLayer(-1, 117)
            gActiveCAD.SetColor(-1, colLCollar)
            ShldNeck.x = gdpBNeckPt.x
            ShldNeck.y = gdpBNeckPt.y

            ShldPt.x = gdpBShldPt.x
            ShldPt.y = gdpBShldPt.y
            ' The back shoulder is set to the front shoulder length along its own direction, then
            ' dropped the same 0.5 so both shoulder seams match.
            Locate(ShldNeck, ShldPt, gdFShLth, ShldPt)
            ShldPt.y = ShldPt.y + 0.5

            AddLineBP(ShldNeck, ShldPt)

            dpP0.x = BackFoldPt.x
            dpP0.y = BackFoldPt.y + 0.25
            AddArcBP(ShldPt, dpP0, BackFoldPt)

            CbEdgePt.x = -gdBodyWidth
            CbEdgePt.y = YOffset
            AddLineBP(BackFoldPt, CbEdgePt)

            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)  'hems

            If udtSetting.SeamAll > 0 Then AddSeams(117, colLCollar, True)  'hems

            dpP0.x = -(gdBodyWidth - 2)
            dpP0.y = Depth + 3
            gsPieceName = "Cape Collar Back"
            DrawText(dpP0, 117)    ' names the pattern on the screen

            ' Layer 117 is moved by -dCollarWidth in x so the back does not overlap the front.
            dpP0.x = -dCollarWidth
            dpP0.y = 0
            SeparatePieces(117, dpP0)

        Catch ex As Exception
            ' Any exception during drafting is reported to GeneralError with this method's name
            ' instead of being passed on.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a bertha collar: a front on layer 116 and a back on layer 117. Each piece is bounded
    ''' by the neckline helper, the shoulder, a curved hem from the shoulder to the center, and a
    ''' straight center edge at depth YOffset. The pieces use the cape collar labels.
    ''' </summary>
    Friend Sub BerthaCollar()
        Try

            Dim YOffset As Double


            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)

            GetCfNeckPoint(CfNeckPt)
            GetCbNeckPoint(CbNeckPt)
            Depth = udtMeas.Cf / 3 * 2 - 2

            YOffset = Depth

            ' CfHem sits 1 left of x = 0 at the hem depth. The center front line runs from
            ' CfNeckPt to it.
            CfHem.x = -1
            CfHem.y = YOffset


            DrawFrontNeckline(0, 0, YOffset, 116, colUCollar)

            NeckPt.x = gdpFNeckPt.x
            NeckPt.y = gdpFNeckPt.y
            ShoulderPt.x = gdpFShldPt.x
            ShoulderPt.y = gdpFShldPt.y + 0.5

            AddLineBP(CfNeckPt, CfHem)
            AddLineBP(NeckPt, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)


            ' The arc middle point lies 0.25 beyond CfHem toward the outside, so the hem curves.
            ' The back uses +0.25 because its center lies at -gdBodyWidth.
            dpP0.x = CfHem.x - 0.25
            dpP0.y = CfHem.y
            AddArcBP(ShoulderPt, dpP0, CfHem)

            dpP0.x = -3
            dpP0.y = Depth + 3

            gsPieceName = "Cape Collar Front"
            DrawText(dpP0, 116)    ' names the pattern on the screen

            DrawBackNeckline(YOffset, 117, colLCollar)

            gActiveCAD.SetLayer(-1, 117)
            gActiveCAD.SetColor(-1, colLCollar)


            NeckPt.x = gdpBNeckPt.x
            NeckPt.y = gdpBNeckPt.y

            ShoulderPt.x = gdpBShldPt.x
            ShoulderPt.y = gdpBShldPt.y


            CbHem.x = -gdBodyWidth
            CbHem.y = YOffset

            DrawCB(CbNeckPt, CbHem)

            ' Makes the back shoulder the same length as the front shoulder, then drops it 0.5 to
            ' match.
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            ShoulderPt.y = ShoulderPt.y + 0.5
            AddLineBP(NeckPt, ShoulderPt)

            dpP0.x = CbHem.x + 0.25
            dpP0.y = CbHem.y
            AddArcBP(ShoulderPt, dpP0, CbHem)

            'Hems
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)  'hems

            If udtSetting.SeamAll > 0 Then AddSeams(117, colLCollar, True)  'hems

            ' Center seam marks go at both ends of the center back line only when a seam allowance
            ' is set.
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbNeckPt, udtSetting.SeamAll, True, 1)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbHem, udtSetting.SeamAll, False, 1)

            dpP0.x = -(gdBodyWidth - 2)
            dpP0.y = Depth + 3
            gsPieceName = "Cape Collar Back"
            DrawText(dpP0, 117)    ' names the pattern on the screen

            dpP0.x = -6
            dpP0.y = 0
            SeparatePieces(117, dpP0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Drafts a draped collar piece on layer 116 from a fixed depth of 10 and the neck size. It
    ''' then draws a straight neck bow strip on layer 107 whose notches come from the length of the
    ''' collar's neck edge.
    ''' </summary>
    Friend Sub SideDrapeCollar()
        Dim Circ, tLength As Double
        Dim CollarDepth As Integer
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        CollarDepth = 10
        ' Circ is the neck radius plus 2. With NeckCir 14 it is about 2.228 + 2 = 4.228, which
        ' puts ShldNeckPt near (-8.456, 14.228).
        Circ = udtMeas.NeckCir / (2 * Math.PI) + 2

        CfNeckPt.x = 0
        CfNeckPt.y = CollarDepth

        dpP1.x = -0.25
        dpP1.y = CollarDepth

        ShldNeckPt.x = -(Circ * 2)
        ShldNeckPt.y = CollarDepth + Circ

        AddArcBP(CfNeckPt, dpP1, ShldNeckPt)
        CircleMarking(CfNeckPt)

        ' tLength is the length of the neck edge arc. The bow strip below uses it to place its
        ' notches.
        tLength = LENGTHOFARC(CfNeckPt, dpP1, ShldNeckPt)


        dpP0.x = ShldNeckPt.x + udtSetting.SeamAll
        dpP0.y = ShldNeckPt.y
        ' The DrawCB line runs along the top at ShldNeckPt.y, from SeamAll right of ShldNeckPt to
        ' SeamAll past the outer corner.
        dpP1.x = -(Circ * 2 + CollarDepth * 1.5 + udtSetting.SeamAll)
        dpP1.y = ShldNeckPt.y

        DrawCB(dpP0, dpP1)

        ' The outer edge curves down from the far top corner to (-(2·Circ + 10), 0). A second arc
        ' from CfNeckPt to the same point closes the lower edge.
        dpP0.x = -(Circ * 2 + CollarDepth * 1.5)
        dpP0.y = ShldNeckPt.y
        dpP1.x = -(Circ * 2 + CollarDepth * 1.5)
        dpP1.y = ShldNeckPt.y - 0.25
        dpP2.x = -(Circ * 2 + CollarDepth)
        dpP2.y = 0

        AddArcBP(dpP0, dpP1, dpP2)

        dpP1.x = -(Circ * 2 + CollarDepth - 0.25)
        dpP1.y = 0

        dpP2.x = -(Circ * 2 + CollarDepth)
        dpP2.y = 0
        AddArcBP(CfNeckPt, dpP1, dpP2)

        dpP0.x = -5
        dpP0.y = CollarDepth - 3
        gsPieceName = udtStyleText.CollarStyle
        DrawText(dpP0, 116)    ' names the pattern on the screen

        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        ' The bow strip is a rectangle tLength + 15 long and 2 high. A circle marking on each long
        ' edge at tLength shows where the collar neck edge ends.
        dpP0.x = tLength + 15
        dpP0.y = 0
        dpP1.x = tLength + 15
        dpP1.y = 2

        AddLineBP(dpP0, dpP1)

        dpP0.x = 0
        dpP0.y = -udtSetting.SeamAll
        dpP1.x = 0
        dpP1.y = 2 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        dpP0.x = 0
        dpP0.y = 2
        dpP1.x = tLength + 15
        dpP1.y = 2

        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, tLength, P0)
        CircleMarking(P0)
        dpP0.x = 0
        dpP0.y = 0
        dpP1.x = tLength + 15
        dpP1.y = 0

        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, tLength, P0)
        CircleMarking(P0)

        dpP0.x = (tLength + 15) / 2
        dpP0.y = 1
        gsPieceName = " Neck Bow"
        DrawText(dpP0, 107)    ' names the pattern on the screen

        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)  'hems

        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)  'hems

        ' Moves layer 107 by 5 in x, away from the collar piece.
        dpP0.x = 5
        dpP0.y = 0
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the center back edge of a collar of width dCollarWidth. The edge depends on BClosure:
    ''' a plain line for 1 and 2, a center line plus a button extension strip for 3 and 4, and
    ''' otherwise a place-on-fold line extended by SeamAll. For CollarStyle 36 the edge spans
    ''' -dCollarWidth to dCollarWidth, otherwise 0 to dCollarWidth.
    ''' </summary>
    Private Sub DrawCollarCB(ByVal dCollarWidth As Double)

        ' The two tests cover every ButtonWidth, so dExtension is 0.25 below 0.75 and 0.5
        ' otherwise.
        If udtSetting.ButtonWidth < 0.75 Then
            dExtension = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            dExtension = 0.5
        End If


        ' Writes the shared BExtension field. With ButtonWidth 1 and BClosure 3 it is 0.5 + 0.5 =
        ' 1.0, the offset of the extension's outer edge.
        Select Case udtStyle.BClosure
            Case 3, 4
                BExtension = udtSetting.ButtonWidth / 2 + dExtension
            Case Else
                BExtension = 0.0
        End Select

        If udtStyle.CollarStyle = 36 Then  'Jabot
            Select Case udtStyle.BClosure
                Case 1, 2 'flat placket
                    dpP0.x = 0
                    dpP0.y = -dCollarWidth
                    dpP1.x = 0
                    dpP1.y = dCollarWidth

                    AddLineBP(dpP0, dpP1)
                    ' Tags the line just drawn with a copy count of 3. It must directly follow its
                    ' AddLineBP.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)

                    dpP0.x = 0.125
                    dpP0.y = dCollarWidth - 0.25
                    DrawCBText(dpP0)
                Case 3, 4 'rolled-over placket
                    dpP0.x = 0
                    dpP0.y = -dCollarWidth
                    dpP1.x = 0
                    dpP1.y = dCollarWidth

                    DrawCB(dpP0, dpP1)

                    dpP0.x = 0.125
                    dpP0.y = dCollarWidth - 0.25
                    DrawCBText(dpP0)

                    ' The extension's outer line lies BExtension to the left. The two short lines
                    ' after it join its ends to the center line and close the strip.
                    dpP0.x = -BExtension
                    dpP0.y = -dCollarWidth
                    dpP1.x = -BExtension
                    dpP1.y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)

                    dpP0.x = 0
                    dpP0.y = dCollarWidth
                    dpP1.x = -BExtension
                    dpP1.y = dCollarWidth
                    AddLineBP(dpP0, dpP1)

                    dpP0.x = 0
                    dpP0.y = -dCollarWidth
                    dpP1.x = -BExtension
                    dpP1.y = -dCollarWidth
                    AddLineBP(dpP0, dpP1)

                Case Else
                    dpP0.x = 0
                    dpP0.y = -(dCollarWidth + udtSetting.SeamAll)
                    dpP1.x = 0
                    dpP1.y = dCollarWidth + udtSetting.SeamAll

                    DrawCB(dpP0, dpP1)
                    ' Marks the extended center line as the mirror line, and it gets place-on-fold
                    ' text.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)

                    dpP0.x = 0.125
                    dpP0.y = dCollarWidth - 1
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
            End Select
        Else
            Select Case udtStyle.BClosure
                Case 1, 2 'flat placket
                    'left button extension
                    dpP0.x = 0
                    dpP0.y = 0
                    dpP1.x = 0
                    dpP1.y = dCollarWidth

                    AddLineBP(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)


                    dpP0.x = 0.125
                    dpP0.y = dCollarWidth - 0.25
                    DrawCBText(dpP0)

                Case 3, 4 'rolled-over placket
                    'right buttonhole extension
                    dpP0.x = 0
                    dpP0.y = 0
                    dpP1.x = 0
                    dpP1.y = dCollarWidth
                    DrawCB(dpP0, dpP1)

                    dpP0.x = 0.125
                    dpP0.y = dCollarWidth - 0.25
                    DrawCBText(dpP0)

                    dpP0.x = -BExtension
                    dpP0.y = 0
                    dpP1.x = -BExtension
                    dpP1.y = dCollarWidth
                    AddLineBP(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)


                    dpP0.x = 0
                    dpP0.y = dCollarWidth
                    dpP1.x = -BExtension
                    dpP1.y = dCollarWidth
                    AddLineBP(dpP0, dpP1)

                    dpP0.x = 0
                    dpP0.y = 0
                    dpP1.x = -BExtension
                    dpP1.y = 0
                    AddLineBP(dpP0, dpP1)

                Case Else
                    dpP0.x = 0
                    dpP0.y = -udtSetting.SeamAll
                    dpP1.x = 0
                    dpP1.y = dCollarWidth + udtSetting.SeamAll

                    DrawCB(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)

                    dpP0.x = 0.125
                    dpP0.y = dCollarWidth - 1
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Draws a plain rectangular tie end on layer 117, 25 long and CollarWidth high. It has a
    ''' grainline across the middle and a label, adds seams, and then moves the layer.
    ''' </summary>
    Friend Sub WrappedTieEnd()
        Dim Length As Double

        gActiveCAD.SetLayer(-1, 117)
        gActiveCAD.SetColor(-1, colLCollar)


        Length = 25

        dpP0.x = 0
        dpP0.y = udtSetting.CollarWidth
        dpP1.x = Length
        dpP1.y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        dpP0.x = Length
        dpP0.y = 0
        dpP1.x = Length
        dpP1.y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        dpP0.x = Length - 0.25
        dpP0.y = udtSetting.CollarWidth - 0.5
        ' The CB text sits just inside the right short edge at x = Length.
        DrawCBText(dpP0)
        dpP0.x = 0
        dpP0.y = 0
        dpP1.x = Length
        dpP1.y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.x = 0
        dpP0.y = 0
        dpP1.x = 0
        dpP1.y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)

        dpP0.x = Length / 2
        dpP0.y = 0.5
        dpP1.x = dpP0.x
        dpP1.y = udtSetting.CollarWidth - 0.5
        ' The grainline crosses the strip at half its length and stops 0.5 short of each long
        ' edge.
        DrawGrainline(dpP0, dpP1)

        dpP0.x = Length - 6
        dpP0.y = udtSetting.CollarWidth - 0.5

        gsPieceName = udtStyleText.CollarStyle & " Wrapped Tie End"
        DrawText(dpP0, 117)
        If udtSetting.SeamAll > 0 Then AddSeams(117, colLCollar, False)

        ' The layer is moved 3 units further down for CollarStyle 56 than for other styles.
        Select Case udtStyle.CollarStyle
            Case 56
                dpP0.x = -10
                dpP0.y = -10

            Case Else

                dpP0.x = -10
                dpP0.y = -7

        End Select


        SeparatePieces(117, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a strip on layer 116 whose width is twice gdFShLth and whose length reaches down by Cf
    ''' + HipDepth, with a pointed end. gdFShLth must already be set, for example by CapeCollar or
    ''' BerthaCollar.
    ''' </summary>
    Friend Sub ShoulderTiesCollar()
        Dim Length, YOffset As Double

        Try

            ' This collar is developed using Neck to HIP measurements but
            ' it is from the style's perspective a standard length flat strip collar

            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)

            ' collar length is twice the front shoulder length
            Length = gdFShLth * 2

            ' With Cf 15 and HipDepth 8, the sides run 23 down from y = 0.
            YOffset = udtMeas.Cf + udtSetting.HipDepth

            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = Length
            dpP1.y = 0

            AddLineBP(dpP0, dpP1)

            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = 0
            dpP1.y = -YOffset

            AddLineBP(dpP0, dpP1)

            dpP0.x = Length
            dpP0.y = 0
            dpP1.x = Length
            dpP1.y = -YOffset

            AddLineBP(dpP0, dpP1)

            ' The two slanted lines meet at (Length/2, -(YOffset + Length/2)), which forms a
            ' right-angled point. With Length 10 the tip lies 5 below the ends of the sides.
            dpP0.x = 0
            dpP0.y = -YOffset
            dpP1.x = Length / 2
            dpP1.y = -(YOffset + Length / 2)

            AddLineBP(dpP0, dpP1)

            dpP0.x = Length
            dpP0.y = -YOffset
            AddLineBP(dpP0, dpP1)

            dpP0.x = 1
            dpP0.y = -2

            gsPieceName = udtStyleText.CollarStyle
            DrawText(dpP0, 116)
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

End Module
