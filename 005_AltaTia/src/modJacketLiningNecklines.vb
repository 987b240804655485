''' <summary>
''' Draws the neck and center-back outlines of a lining piece into the active CAD drawing. It also
''' calls front-neckline and center-front routines kept outside this module. Both entry points run
''' the same sequence: compute extensions and neck/shoulder points, draw the front neckline (skipped
''' when the front neckline style is 29) and the center front, then draw the back neckline and the
''' back center line. Intermediate points, angles and lengths live in module-level fields shared by
''' all subs, so a drawing step can depend on values left by an earlier one. Both back-drawing subs
''' switch layers while they draw and finish on layer 129 with the front facing color.
''' </summary>
Module modJacketLiningNecklines

    ''' <summary>
    ''' Scratch points reused by every sub. Their values are overwritten freely, so don't rely on
    ''' them surviving across calls. BNeckPt holds a working copy of the global back neck point.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, Int1 As Point2d, BNeckPt As Point2d
    Private FShHt As Double, Ff As Double, FSw As Double, FShRise As Double
    Private RiseA As Double, RiseB As Double
    Private Fb As Double, BShHt As Double, BShrise As Double, Bsw As Double, RiseC As Double, RiseD As Double
    Private Depth As Double, Neck As Double
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d
    ''' <summary>
    ''' FExtension and BExtension are passed to GetExtensions and then forwarded to the drawing
    ''' calls. DrawLiningBackNeckline resets BExtension to zero before DrawLiningCenterBack receives
    ''' it.
    ''' </summary>
    Private FExtension As Double, BExtension As Double, LegLength As Double, dAngle As Double, HemAllowance As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when the center-back entity handle is captured.
    ''' </summary>
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Entry point that draws the complete lining neckline set. The front and back lengths arrive
    ''' as full lengths and are reduced by their configured center extensions before drawing.
    ''' </summary>
    Friend Sub LiningNecklines(ByVal FinLength As Double, ByVal BackFinLength As Double, ByVal HemAllowance As Double)
        ' Extensions are fetched before the neckline calculations here. LiningNoDartNecklines
        ' fetches them afterwards.
        GetExtensions(FExtension, BExtension)
        CalcNeckline()
        CalcNeckShoulderPoints()
        ' Front neckline style 29 produces no front neckline on the lining, but the center front
        ' is still drawn.
        If udtStyle.FNeckline <> 29 Then
            DrawFrontNeckline(FinLength - udtSetting.CfExtension, 129, colFacingFront)
        End If
        DrawCenterFront(FinLength - udtSetting.CfExtension, FExtension, HemAllowance, 129, colFacingFront)
        ' The back neckline must run before the center back. It resets the module BExtension, and
        ' that field is the value passed on the next line.
        DrawLiningBackNeckline(udtMeas.Cb, BackFinLength - udtSetting.CbExtension)
        DrawLiningCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)
    End Sub
    ''' <summary>
    ''' Same drawing sequence as LiningNecklines. The only difference is that CalcNeckline and
    ''' CalcNeckShoulderPoints run before GetExtensions.
    ''' </summary>
    Friend Sub LiningNoDartNecklines(ByVal FinLength As Double, ByVal BackFinLength As Double, ByVal HemAllowance As Double)

        CalcNeckline()
        CalcNeckShoulderPoints()

        GetExtensions(FExtension, BExtension)

        If udtStyle.FNeckline <> 29 Then
            DrawFrontNeckline(FinLength - udtSetting.CfExtension, 129, colFacingFront)
        End If
        DrawCenterFront(FinLength - udtSetting.CfExtension, FExtension, HemAllowance, 129, colFacingFront)
        DrawLiningBackNeckline(udtMeas.Cb, BackFinLength - udtSetting.CbExtension)
        DrawLiningCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)
    End Sub
    ''' <summary>
    ''' Draws the lining's center-back line, with its facing edge on layer 178. With a kick pleat it
    ''' draws only a single center line down to the hem. Otherwise it draws a closed rectangle
    ''' widened by the pleat width, plus hem and seam-allowance marks. X values are negative on the
    ''' back, so adding fullness moves the outer edge further from zero. Y decreases toward the hem.
    ''' </summary>
    Friend Sub DrawLiningCenterBack(BackFinLength As Double, HemAllowance As Double, BExtension As Double)
        Dim Fullness As Double = 0
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        Dim FacingEndPt As Point2d
        GetCbNeckPoint(FacingEndPt)
        ' Fullness comes from PleatWidth. For example, gdBodyWidth 10 and PleatWidth 1 place the
        ' outer vertical edge at X = -11.
        Fullness = udtSetting.PleatWidth
        dpP0.X = FacingEndPt.X
        ' The facing center line runs from SeamAll above the neck point down to FacingWidth plus
        ' SeamAll below it, so it covers the seam allowance at both ends.
        dpP0.Y = FacingEndPt.Y + udtSetting.SeamAll
        dpP1.X = FacingEndPt.X
        dpP1.Y = FacingEndPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        ' The handle of the center line just drawn is stored so SetMirrorLineXData can tag that
        ' exact entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        ' The lining body below the facing goes on layer 139 in the back facing color.
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' With a kick pleat, only the straight center-back line from hem to facing bottom is
        ' drawn. No width, hem or seam lines are added.
        If udtStyle.BKickPleat Then
            dpP0.X = FacingEndPt.X
            dpP0.Y = BackFinLength
            dpP1.X = FacingEndPt.X
            dpP1.Y = FacingEndPt.Y - udtSetting.FacingWidth
            AddLineBP(dpP0, dpP1)
        Else
            dpP0.X = FacingEndPt.X
            dpP0.Y = BackFinLength
            dpP1.X = FacingEndPt.X
            dpP1.Y = FacingEndPt.Y - udtSetting.FacingWidth
            DrawCB(dpP0, dpP1)
            Dim P3 As Point2d
            ' P3 is a local copy of the lower-left corner where the facing meets the widened edge.
            ' It is reused as the start of the markings down to the hem.
            P3.X = -(gdBodyWidth + Fullness)
            P3.Y = FacingEndPt.Y - udtSetting.FacingWidth

            dpP0.X = FacingEndPt.X
            dpP0.Y = FacingEndPt.Y - udtSetting.FacingWidth
            dpP1.X = -(gdBodyWidth + Fullness)
            dpP1.Y = FacingEndPt.Y - udtSetting.FacingWidth
            AddLineBP(dpP0, dpP1)

            dpP1.X = P3.X
            dpP1.Y = BackFinLength
            DrawMarkings(P3, dpP1)

            dpP0.X = -(gdBodyWidth + Fullness)
            dpP0.Y = FacingEndPt.Y - udtSetting.FacingWidth
            dpP1.X = -(gdBodyWidth + Fullness)
            dpP1.Y = BackFinLength
            AddLineBP(dpP0, dpP1)
            dpP0.X = FacingEndPt.X
            dpP0.Y = BackFinLength
            dpP1.X = -(gdBodyWidth + Fullness)
            dpP1.Y = BackFinLength
            ' With no hemline treatment, the hem edge goes through DrawHemline. Any other
            ' treatment gets a plain line.
            If udtStyleText.HemlineTreatment = "None" Then
                DrawHemline(dpP0, dpP1)
            Else
                AddLineBP(dpP0, dpP1)
            End If

            If (udtSetting.SeamAll > 0) Then
                ' Hem shape 2 gets only a short seam tick at the center back, SeamAll long,
                ' instead of a full hem allowance.
                If udtStyle.HemShape = 2 Then
                    dpP0.X = FacingEndPt.X
                    dpP0.Y = BackFinLength
                    dpP1.X = FacingEndPt.X
                    dpP1.Y = BackFinLength - udtSetting.SeamAll
                    DrawHemlineSeam(dpP0, dpP1)
                Else
                    ' For "None" or "Godet" treatments, the hem allowance is outlined as a box.
                    ' The vertical side sits SeamAll beyond the outer edge and drops HemAllowance.
                    ' The horizontal edge returns to the center back at that depth.
                    If udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godet" Then
                        '-----SEAM ALLOWANCE----
                        dpP0.X = -(gdBodyWidth + Fullness + udtSetting.SeamAll)
                        dpP0.Y = BackFinLength
                        dpP1.X = -(gdBodyWidth + Fullness + udtSetting.SeamAll)
                        dpP1.Y = BackFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = FacingEndPt.X
                        dpP0.Y = BackFinLength - HemAllowance
                        dpP1.X = -(gdBodyWidth + Fullness + udtSetting.SeamAll)
                        dpP1.Y = BackFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    Else

                        dpP0.X = FacingEndPt.X
                        dpP0.Y = BackFinLength
                        dpP1.X = FacingEndPt.X
                        dpP1.Y = BackFinLength - udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
            End If

        End If

        ' Restores the front facing layer and color that the front drawing calls expect.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Draws the back neckline on layer 178 according to the back neckline style. Cb is a local
    ''' copy of the center-back height, so the depth adjustments made here do not reach the caller.
    ''' Styles not listed below draw nothing. Several styles clamp a lowered neck so it stays at
    ''' least 1 above BackFinLength.
    ''' </summary>
    Friend Sub DrawLiningBackNeckline(ByVal Cb As Double, ByVal BackFinLength As Double)
        Dim PtA As Point2d, PtB As Point2d
        Dim N As Double

        If udtSetting.ButtonWidth < 0.75 Then N = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then N = 0.5
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        Dim TDPos As Double = udtSetting.BTorsoDartPosition
        ' This clears the module-level BExtension, so every X offset using it below equals
        ' -gdBodyWidth. It also fixes the value later passed to DrawLiningCenterBack.
        BExtension = 0
        Dim BCb As Double = gdpBShldPt.Y - (gdpBShldPt.Y - gdpBArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        Select Case udtStyle.BNeckline
            Case 1 'Plain neck binding
                Cb = Cb - udtSetting.BNeckDepth
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb

                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP1.Y = Cb + udtSetting.BNeckHeight
                AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP0.Y = Cb + udtSetting.BNeckHeight
                dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
                dpP1.Y = Cb + udtSetting.BNeckHeight
                AddArcBP(dpP0, dpP1, BNeckPt)
            Case 11 'scooped neck binding
                ' PtA starts on the shoulder-to-neck line, half the shoulder length plus 1.5 from
                ' the shoulder point.
                Locate(gdpBShldPt, BNeckPt, udtMeas.ShLth / 2 + 1.5, PtA)
                dAngle = INCHtoRAD(gdpBShldPt, PtA, 1)
                LegLength = LINELENGTH(gdpBShldPt, PtA)
                ' PtA is re-placed at the same distance from the shoulder point, turned by the
                ' negated angle INCHtoRAD returned. This swings it off the shoulder line to set
                ' the scoop.
                LinePt(gdpBShldPt, PtA, LegLength, -dAngle, PtA)
                Locate(BNeckPt, PtA, 0.25, dpP1)
                ' The arc's middle point is taken 0.25 along from the neck point toward PtA and
                ' dropped 0.1, which bows the curve slightly.
                dpP1.Y = dpP1.Y - 0.1
                AddArcBP(BNeckPt, dpP1, PtA)

                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = Cb
                dpP2.X = -gdBodyWidth
                dpP2.Y = Cb
                ' The second arc carries the scoop from PtA down to the center back at the
                ' unlowered Cb, passing 0.5 inside the center line.
                AddArcBP(PtA, dpP1, dpP2)
            Case 10 'Chanel neck binding
                ' The Chanel style uses exactly the same construction as the scooped style 11.
                Locate(gdpBShldPt, BNeckPt, udtMeas.ShLth / 2 + 1.5, PtA)
                dAngle = INCHtoRAD(gdpBShldPt, PtA, 1)
                LegLength = LINELENGTH(gdpBShldPt, PtA)
                LinePt(gdpBShldPt, PtA, LegLength, -dAngle, PtA)
                Locate(BNeckPt, PtA, 0.25, dpP1)
                dpP1.Y = dpP1.Y - 0.1
                AddArcBP(BNeckPt, dpP1, PtA)

                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = Cb
                dpP2.X = -gdBodyWidth
                dpP2.Y = Cb
                AddArcBP(PtA, dpP1, dpP2)
            Case 7 'Plain neck binding with opening
                Dim YVal As Double
                ' YVal is the bottom of the back opening. If the lowered neck would fall below the
                ' hem, it is placed 1 above the hem. Otherwise it sits at least 3 below Cb. For
                ' example, Cb 20 with depth 2 gives 17, and depth 5 gives 15.
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    YVal = BackFinLength + 1
                Else
                    If udtSetting.BNeckDepth < 3 Then
                        YVal = Cb - 3
                    Else
                        YVal = Cb - udtSetting.BNeckDepth
                    End If
                End If
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP1.Y = Cb
                AddLineBP(dpP0, dpP1)
                LegLength = LINELENGTH(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
                dpP1.Y = Cb
                AddArcBP(dpP0, dpP1, BNeckPt)
                ' The published back neck length is the straight leg plus the arc length.
                gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt) + LegLength

                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb
                dpP1.X = -gdBodyWidth
                dpP1.Y = Cb - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)
                ' N is half the drop from the button point (Cb minus ButtonWidth plus 1) to YVal.
                ' For example, Cb 20, ButtonWidth 1 and YVal 17 give N = 0.5. Both sides of the
                ' opening then meet at Y = 17.5 plus the neck height.
                N = ((Cb - (udtSetting.ButtonWidth + 1)) - YVal) / 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb - (udtSetting.ButtonWidth + 1)
                ' The apex of the opening sits inward by the torso dart position less 0.25, plus
                ' the neck width. Lines from the button point and from YVal both end there,
                ' forming a V.
                dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition - 0.25)) + udtSetting.BNeckWidth
                dpP1.Y = YVal + N + udtSetting.BNeckHeight
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = YVal
                dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition - 0.25)) + udtSetting.BNeckWidth
                dpP1.Y = YVal + N + udtSetting.BNeckHeight
                AddLineBP(dpP0, dpP1)
            Case 14 'Plain neck binding with rounded back
                Dim YVal As Double
                ' The same opening-bottom rule as style 7. Here the opening is closed with a
                ' single arc instead of two lines.
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    YVal = BackFinLength + 1
                Else
                    If udtSetting.BNeckDepth < 3 Then
                        YVal = Cb - 3
                    Else
                        YVal = Cb - udtSetting.BNeckDepth
                    End If
                End If
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb

                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP1.Y = Cb + udtSetting.BNeckHeight
                AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP0.Y = Cb + udtSetting.BNeckHeight
                dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
                dpP1.Y = Cb + udtSetting.BNeckHeight
                AddArcBP(dpP0, dpP1, BNeckPt)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = Cb - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb - (udtSetting.ButtonWidth + 1)
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = YVal + 0.25 + udtSetting.BNeckHeight
                dpP2.X = -gdBodyWidth
                dpP2.Y = YVal
                ' The arc runs from the button point on the center back, bulges inward through
                ' dpP1, and returns to the center back at YVal, rounding the opening.
                AddArcBP(dpP0, dpP1, dpP2)

            Case 2 'Scooped back neckline

                ' The scooped neck is lowered by the neck depth but clamped 1 above the hem. For
                ' example, hem 5 with Cb 20 and depth 18 gives Cb = 6, not 2.
                If (Cb - udtSetting.BNeckDepth < BackFinLength) Then
                    Cb = BackFinLength + 1
                Else
                    Cb = Cb - udtSetting.BNeckDepth
                End If
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = Cb
                ' The arc ends 0.6875 inside the neck point's X and 1.8125 above Cb, each adjusted
                ' by the neck width and height. A straight line then finishes at the neck point.
                dpP2.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
                dpP2.Y = Cb + 1.8125 + udtSetting.BNeckHeight
                AddArcBP(dpP0, dpP1, dpP2)
                dpP0.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
                dpP0.Y = Cb + 1.8125 + udtSetting.BNeckHeight
                AddLineBP(dpP0, BNeckPt)
            Case 3 'draw collar extension

                If (Cb - udtSetting.BNeckDepth < BackFinLength) Then
                    Cb = BackFinLength + 1
                Else
                    Cb = Cb - udtSetting.BNeckDepth
                End If
                Select Case udtStyle.UClosure

                    ' For these closure codes the collar extension edge is drawn with DrawCF. With
                    ' a seam allowance, an offset line with end ticks is added as well. Other
                    ' closures get only a plain line.
                    Case 0, 1, 2, 3, 5, 7, 13
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = Cb
                        DrawCF(dpP0, BNeckPt)
                        If udtSetting.SeamAll > 0 Then
                            ' PtA and PtB are each taken SeamAll in from one end of the neck edge,
                            ' then swung by gdRAngle in opposite directions. This gives the two
                            ' ends of an offset line.
                            Locate(dpP0, gdpBNeckPt, udtSetting.SeamAll, PtA)
                            LinePt(dpP0, PtA, udtSetting.SeamAll, gdRAngle, PtA)
                            Locate(gdpBNeckPt, dpP0, udtSetting.SeamAll, PtB)
                            LinePt(gdpBNeckPt, PtB, udtSetting.SeamAll, -gdRAngle, PtB)
                            dpP0.X = -(gdBodyWidth + BExtension)
                            dpP0.Y = Cb
                            dpP1.X = -(gdBodyWidth + BExtension)
                            dpP1.Y = 0
                            ' Int1 is where the offset line crosses the vertical through the
                            ' center back. The offset is trimmed there and joined back down to the
                            ' neck edge's start.
                            FindInt(PtA, PtB, dpP0, dpP1, Int1)
                            DrawCB(PtB, Int1)
                            dpP0.X = -(gdBodyWidth + BExtension)
                            dpP0.Y = Cb
                            DrawCB(dpP0, Int1)

                            ' Moving PtA SeamAll beyond PtB (a negative distance) and turning back
                            ' by gdRAngle draws the short closing tick at the neck-point end.
                            Locate(PtB, PtA, -udtSetting.SeamAll, PtA)
                            DrawCB(PtB, PtA)
                            LinePt(PtA, PtB, udtSetting.SeamAll, gdRAngle, PtB)
                            DrawCB(PtA, PtB)
                        End If

                    Case Else
                        dpP0.X = -(gdBodyWidth + BExtension)
                        dpP0.Y = Cb
                        AddLineBP(dpP0, BNeckPt)
                End Select

            Case 5 'Collar binding
                ' The collar binding lowers Cb by the full neck depth without the hem clamp the
                ' neighbouring styles use.
                Cb = Cb - udtSetting.BNeckDepth
                Select Case udtStyle.UClosure
                    Case 0, 1, 2, 3, 5, 7, 13
                        dpP0.X = -(gdBodyWidth + BExtension)
                        dpP0.Y = Cb
                        dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + 0.25 + udtSetting.BNeckHeight
                        DrawArcMarkings(dpP0, dpP1, BNeckPt)
                        If udtSetting.SeamAll > 0 Then
                            dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                            dpP1.Y = Cb + 0.25 + udtSetting.BNeckHeight
                            ' P2 and P3 are taken at 3 and at 3 minus SeamAll along the neck arc.
                            ' P2 is then swung by -gdRAngle to become the middle point of the
                            ' offset arc.
                            LocatePtArc(dpP0, dpP1, BNeckPt, 3, P2)
                            LocatePtArc(dpP0, dpP1, BNeckPt, 3 - udtSetting.SeamAll, P3)
                            LinePt(P2, P3, udtSetting.SeamAll, -gdRAngle, P2)
                            Locate(dpP0, gdpBNeckPt, udtSetting.SeamAll, PtA)
                            LinePt(dpP0, PtA, udtSetting.SeamAll, gdRAngle, PtA)
                            Locate(gdpBNeckPt, dpP0, udtSetting.SeamAll, PtB)
                            LinePt(gdpBNeckPt, PtB, udtSetting.SeamAll, -gdRAngle, PtB)
                            ' The offset arc starts SeamAll directly above the lowered center
                            ' back. The short center segment on the following lines closes that
                            ' gap.
                            Int1.X = -(gdBodyWidth + BExtension)
                            Int1.Y = Cb + udtSetting.SeamAll
                            dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                            dpP1.Y = Int1.Y + 0.25 + udtSetting.BNeckHeight
                            DrawArcMarkings(PtB, P2, Int1)
                            dpP0.X = -(gdBodyWidth + BExtension)
                            dpP0.Y = Cb
                            DrawCB(dpP0, Int1)

                            Locate(PtB, PtA, -udtSetting.SeamAll, PtA)
                            DrawCB(PtB, PtA)
                            LinePt(PtA, PtB, udtSetting.SeamAll, gdRAngle, PtB)
                            DrawCB(PtA, PtB)
                        End If
                    Case Else
                        dpP0.X = -(gdBodyWidth + BExtension)
                        dpP0.Y = Cb
                        dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + 0.25 + udtSetting.BNeckHeight
                        AddArcBP(dpP0, dpP1, BNeckPt)
                End Select

            ' Style 4 uses the unlowered Cb. A single arc passes 0.25 inside the center line to
            ' the neck point.
            Case 4 'Open neck edge finishing
                dpP0.X = -gdBodyWidth
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = Cb
                AddArcBP(dpP0, dpP1, BNeckPt)
            Case 6 '45 degree binding
                ' The 45 degree binding clamps the lowered neck like style 2. Two straight
                ' segments then meet at a corner 1 inside the neck point's X, adjusted by the neck
                ' width and raised by the neck height.
                If (Cb - udtSetting.BNeckDepth < BackFinLength) Then
                    Cb = BackFinLength + 1
                Else
                    Cb = Cb - udtSetting.BNeckDepth
                End If
                dpP0.X = gdpBNeckPt.X - 1 + udtSetting.BNeckWidth
                dpP0.Y = Cb + udtSetting.BNeckHeight
                AddLineBP(dpP0, BNeckPt)
                dpP0.X = gdpBNeckPt.X - 1 + udtSetting.BNeckWidth
                dpP0.Y = Cb + udtSetting.BNeckHeight
                dpP1.X = -gdBodyWidth
                dpP1.Y = Cb
                AddLineBP(dpP0, dpP1)

        End Select

        ' Restores the front facing layer and color so later front drawing is not left on the back
        ' layer.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

End Module
