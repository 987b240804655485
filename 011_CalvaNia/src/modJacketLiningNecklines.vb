''' <summary>
''' Draws a jacket lining's neckline, center front and center back outlines into the active CAD
''' drawing. There are two entry routines: one passes bust and side-dart adjustments through, the
''' other passes zeros. Each computes the neckline and neck-shoulder points, fills the module-level
''' front and back extensions, draws the front neckline and center front, then the back neckline,
''' then the center back. Both back routines switch CAD layer and color while drawing and end by
''' setting layer 129 and the front facing color, the same layer the front calls use. The
''' module-level points are scratch storage shared by every step, and the back extension field is
''' shared state: the back neckline routine zeroes it before the center back routine receives it.
''' </summary>
Module modJacketLiningNecklines

    ''' <summary>
    ''' Scratch points reused by the drawing steps in this module; each step assigns the coordinates
    ''' it needs before calling the CAD helpers.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' Int1 holds the point where an offset seam line meets the body-edge vertical in the crossover
    ''' and invisible-zipper necklines.
    ''' </summary>
    Dim Int1 As Point2d
    ''' <summary>
    ''' Working copy of the global back neck point; DrawLiningBackNeckline reloads it from
    ''' gdpBNeckPt on each call, and only the shoulder-dart case writes it back.
    ''' </summary>
    Dim BNeckPt As Point2d
    ''' <summary>
    ''' P3 and the field P2 are used by the seam construction in DrawLiningBackNeckline; routines
    ''' that declare their own P1 or P2 shadow these fields, which is why one branch names
    ''' modJacketLiningNecklines.P2 explicitly.
    ''' </summary>
    Dim P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d

    ''' <summary>
    ''' FExtension and BExtension are filled by GetExtensions in each entry routine; BExtension is
    ''' also reset to 0 inside DrawLiningBackNeckline, and that value is what the entry routines
    ''' then pass to DrawLiningCenterBack.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double
    ''' <summary>
    ''' LegLength and dAngle are overwritten by the back neckline branches: LegLength is a
    ''' straight-segment or arc length added into gdBNeckLength, and dAngle is the shoulder angle in
    ''' styles 10 and 11.
    ''' </summary>
    Dim LegLength As Double
    Dim dAngle As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when the center back mirror line's handle is fetched.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws the full lining neckline set for a darted front; extensions are read before the
    ''' neckline is calculated here, while LiningNoDartNecklines reads them afterwards.
    ''' </summary>
    Friend Sub LiningNecklines(ByVal SideDartAngle As Double, ByVal FinLength As Double, ByVal BackFinLength As Double, ByVal BustAdj As Double)

        ' FExtension goes to DrawCenterFront below; BExtension is zeroed by DrawLiningBackNeckline
        ' before the center back call reads it again.
        GetExtensions(FExtension, BExtension)

        CalcNeckline()

        ' The same BustAdj value is passed to the neck-shoulder point calculation and to both
        ' front drawing calls, so all three work from one adjustment.
        CalcNeckShoulderPoints(BustAdj)

        ' Front neckline style 29 gets no front neckline curve, but the center front below is
        ' drawn in every case.
        If udtStyle.FNeckline <> 29 Then
            ' Both front calls get the finished length minus the CF extension setting and draw on
            ' layer 129 with the front facing color, the layer and color the back routines restore
            ' when they finish.
            DrawFrontNeckline(BustAdj, SideDartAngle, FinLength - udtSetting.CfExtension, 129, modLayerConstants.colFacingFront)
        End If

        DrawCenterFront(SideDartAngle, BustAdj, FinLength - udtSetting.CfExtension, FExtension, 129, modLayerConstants.colFacingFront)

        ' Cb is passed ByVal, so the neck depth changes made inside DrawLiningBackNeckline alter
        ' only its local copy and leave udtMeas.Cb intact; the back length has the CB extension
        ' setting subtracted.
        DrawLiningBackNeckline(udtMeas.Cb, BackFinLength - udtSetting.CbExtension)

        ' BExtension here is the module field, evaluated after DrawLiningBackNeckline has set it
        ' to 0, so the value received on this path is 0.
        DrawLiningCenterBack(BackFinLength - udtSetting.CbExtension, BExtension)

    End Sub

    ''' <summary>
    ''' Same drawing sequence for a front without darts: every bust and side-dart argument is 0, and
    ''' the neckline points are computed before the extensions are read.
    ''' </summary>
    Friend Sub LiningNoDartNecklines(ByVal FinLength As Double, ByVal BackFinLength As Double)

        CalcNeckline()

        CalcNeckShoulderPoints(0)

        GetExtensions(FExtension, BExtension)

        If udtStyle.FNeckline <> 29 Then
            DrawFrontNeckline(0, 0, FinLength - udtSetting.CfExtension, 129, modLayerConstants.colFacingFront)
        End If

        DrawCenterFront(0, 0, FinLength - udtSetting.CfExtension, FExtension, 129, modLayerConstants.colFacingFront)

        DrawLiningBackNeckline(udtMeas.Cb, BackFinLength - udtSetting.CbExtension)

        DrawLiningCenterBack(BackFinLength - udtSetting.CbExtension, BExtension)

    End Sub

    ''' <summary>
    ''' Draws the back lining's center back: a mirror-line segment spanning the facing plus one seam
    ''' allowance at each end, then either a single kick-pleat line or a pleat panel outline with
    ''' its hem and hem seam lines.
    ''' </summary>
    Friend Sub DrawLiningCenterBack(ByVal BackFinLength As Double, ByVal BExtension As Double)

        ' Layer 178 with the side back facing color holds only the mirror-line segment; everything
        ' after it goes on layer 139.
        Const lyr As Short = 178
        ' These locals shadow the module fields of the same names, so this routine leaves the
        ' module's P0 to P2 and LegLength unchanged.
        Dim P0 As Point2d, P1 As Point2d, P2 As Point2d
        Dim Seam As Double, PW As Double, LegLength As Double
        Dim Ptr As Point2d, Dum As Double

        gActiveCAD.SetLayer(-1, lyr)
        gActiveCAD.SetColor(-1, colFacingSideBack)

        ' Ptr is the center back neck point; every center back vertical here shares its X, and the
        ' facing bottom is always Ptr.Y - FacingWidth.
        GetCbNeckPoint(Ptr)

        Seam = udtSetting.SeamAll
        PW = udtSetting.PleatWidth
        ' The mirror line runs from SeamAll beyond the neck point to SeamAll beyond the facing
        ' bottom, e.g. Ptr.Y 17, FacingWidth 3 and SeamAll 0.625 give Y from 17.625 to 13.375.
        dpP0.X = Ptr.X
        dpP0.Y = Ptr.Y + udtSetting.SeamAll
        dpP1.X = Ptr.X
        dpP1.Y = Ptr.Y - udtSetting.FacingWidth - udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        ' The handle from Last is read straight after the mirror line is drawn and handed to
        ' SetMirrorLineXData, so nothing should be drawn between DrawCB and this call.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' With a kick pleat only the center back from hem level to facing bottom is drawn; without
        ' one, a panel PleatWidth wider than the body is outlined.
        If udtStyle.BKickPleat = True Then
            dpP0.X = Ptr.X
            dpP0.Y = BackFinLength
            dpP1.X = Ptr.X
            dpP1.Y = Ptr.Y - udtSetting.FacingWidth
            AddLineBP(dpP0, dpP1)
        Else
            dpP0.X = Ptr.X
            dpP0.Y = BackFinLength
            dpP1.X = Ptr.X
            dpP1.Y = Ptr.Y - udtSetting.FacingWidth
            DrawCB(dpP0, dpP1)

            ' P1 is the facing-bottom corner on the pleat's outer edge, at X = -(gdBodyWidth +
            ' PleatWidth), e.g. body width 9 and pleat 1.5 give -10.5; it anchors the markings and
            ' the seam tick below.
            P1 = New Point2d
            P1.X = -(gdBodyWidth + PW)
            P1.Y = Ptr.Y - udtSetting.FacingWidth

            ' Horizontal line across the facing bottom from center back out to the pleat edge.
            dpP0.X = Ptr.X
            dpP0.Y = Ptr.Y - udtSetting.FacingWidth
            dpP1.X = -(gdBodyWidth + PW)
            dpP1.Y = Ptr.Y - udtSetting.FacingWidth
            AddLineBP(dpP0, dpP1)

            dpP1.X = P1.X
            dpP1.Y = BackFinLength
            ' Markings run along the pleat edge from the facing-bottom corner to the hem level.
            DrawMarkings(P1, dpP1)

            dpP0.X = -(gdBodyWidth + PW)
            dpP0.Y = Ptr.Y - udtSetting.FacingWidth
            dpP1.X = -(gdBodyWidth + PW)
            dpP1.Y = BackFinLength
            DrawCB(dpP0, dpP1)

            ' Hem line between center back and the pleat edge at BackFinLength.
            dpP0.X = Ptr.X
            dpP0.Y = BackFinLength
            dpP1.X = -(gdBodyWidth + PW)
            dpP1.Y = BackFinLength

            ' draw hemline
            If udtStyleText.HemlineTreatment = "None" Then
                ' Only the treatment text "None" uses the hemline style; every other treatment
                ' gets a plain line.
                DrawHemline(dpP0, dpP1)
            Else
                AddLineBP(dpP0, dpP1)
            End If

            ' draw hemline seams
            If udtSetting.SeamAll > 0 Then
                ' Hem seams are drawn only for a positive seam allowance; hem shape 2 gets just a
                ' SeamAll tick at center back.
                If udtStyle.HemShape = 2 Then
                    dpP0.X = Ptr.X
                    dpP0.Y = BackFinLength
                    dpP1.X = Ptr.X
                    dpP1.Y = BackFinLength - udtSetting.SeamAll
                    DrawHemlineSeam(dpP0, dpP1)
                Else

                    ' For "None" or "Godet" the allowance is boxed: a SeamAll tick from the
                    ' facing-bottom corner, a tick from the hem at the pleat edge, and a line
                    ' across at BackFinLength - Seam; other treatments get only the center back
                    ' tick.
                    If udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godet" Then

                        dpP0.X = -(gdBodyWidth + PW)
                        dpP0.Y = P1.Y
                        dpP1.X = -(gdBodyWidth + PW)
                        dpP1.Y = P1.Y + udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = -(gdBodyWidth + PW)
                        dpP0.Y = BackFinLength
                        dpP1.X = -(gdBodyWidth + PW)
                        dpP1.Y = BackFinLength - Seam
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = Ptr.X
                        dpP0.Y = BackFinLength - Seam
                        dpP1.X = -(gdBodyWidth + PW)
                        dpP1.Y = BackFinLength - Seam
                        DrawHemlineSeam(dpP0, dpP1)
                    Else

                        dpP0.X = Ptr.X
                        dpP0.Y = BackFinLength
                        dpP1.X = Ptr.X
                        dpP1.Y = BackFinLength - udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
            End If

        End If

        ' Restores the front layer and color used by the front neckline calls.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

    End Sub

    ''' <summary>
    ''' Places the back darts, then draws the back lining neckline for the selected back style,
    ''' recomputing gdBNeckLength in some styles; BackFinLength is the hem level several styles use
    ''' to limit how far the neck may drop.
    ''' </summary>
    Friend Sub DrawLiningBackNeckline(ByVal Cb As Double, ByVal BackFinLength As Double)

        Const lyr As Short = 178
        Dim P1 As Point2d, P2 As Point2d

        ' back side dart
        Dim BDtPos As Double, DL As Double, BArmDropLine As Double

        Dim BEx As Double
        Dim bd As Double

        If udtSetting.ButtonWidth < 0.75 Then BEx = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then BEx = 0.5

        gActiveCAD.SetLayer(-1, lyr)
        gActiveCAD.SetColor(-1, colFacingSideBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        BDtPos = udtSetting.BTorsoDartPosition
        ' Zeroing the module field makes every -(gdBodyWidth + BExtension) below equal
        ' -gdBodyWidth, and it is the value the callers later pass to DrawLiningCenterBack.
        BExtension = 0

        BArmDropLine = gdpBShldPt.Y - ((gdpBShldPt.Y - gdpBArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
        ' ****************************************************************************
        ' B. Backside of Pattern 
        ' Draw Neckline, Shoulder Dart, Side Dart.
        Select Case udtStyle.BDarts
            ' 2 Shoulder Darts
            Case 2
                ' The shoulder dart sits BTorsoDartPosition in from the body edge at Y 0; the neck
                ' point the dart calculation leaves in BNeckPt is copied to gdpBNeckPt, so later
                ' reads of the global, such as in style 2, see it.
                dpP0.X = -(gdBodyWidth - BDtPos)
                dpP0.Y = 0
                CalcBackNecklineDarts(dpP0, Cb, BNeckPt)
                gdpBNeckPt.X = BNeckPt.X
                gdpBNeckPt.Y = BNeckPt.Y
            Case 4
                ' Center darts sit a fixed 3 in from the body edge; unlike case 2, the resulting
                ' BNeckPt is not copied back to the global.
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = 0
                CalcBackCenterDarts(dpP0, Cb, BNeckPt)
            Case Else
                ' Any other dart setting keeps the neck point as loaded above.
                BNeckPt.X = gdpBNeckPt.X
                BNeckPt.Y = gdpBNeckPt.Y
        End Select


        ' draw neckline
        Select Case udtStyle.BNeckline
            Case 1 ' flat
                ' The flat neckline is lowered by BNeckDepth, e.g. Cb 17 with depth 1 puts it at
                ' 16.
                Cb = Cb - udtSetting.BNeckDepth
                Select Case udtStyle.BDarts
                    Case 2
                        ' shoulder dart
                        dpP0.X = -(gdBodyWidth)
                        ' With shoulder darts the neck is two arcs, center back to the left dart
                        ' leg and right dart leg to neck point, so the dart opening is left out of
                        ' the curve.
                        dpP0.Y = Cb

                        dpP1.X = -(gdBodyWidth - 0.5)
                        dpP1.Y = Cb
                        AddArcBP(dpP0, dpP1, gdpLeftBackDt)
                        LegLength = LENGTHOFARC(dpP0, dpP1, gdpLeftBackDt)

                        ' The arc's middle point is 0.25 along from the right dart leg toward the
                        ' neck point, lowered 0.1 to give the curve its bow; styles 7, 10, 11 and
                        ' 14 build their middle points the same way.
                        Locate(gdpRightBackDt, BNeckPt, 0.25, P1)
                        P1.Y = P1.Y - 0.1
                        AddArcBP(gdpRightBackDt, P1, BNeckPt)

                        DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)
                        DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)

                        ' shoulder dart leg horizontal Y design line
                        TrueBackShoulderDart()
                        ' gdBNeckLength sums both arc lengths, so the dart opening is not counted.
                        gdBNeckLength = LENGTHOFARC(gdpRightBackDt, P1, BNeckPt) + LegLength

                    Case Else
                        ' draw back neck
                        dpP0.X = -(gdBodyWidth)
                        ' Without shoulder darts a straight line rises BNeckHeight from center
                        ' back to a point BNeckWidth along, then an arc continues through a point
                        ' 0.25 further to the neck point; gdBNeckLength is not updated here.
                        dpP0.Y = Cb

                        dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + udtSetting.BNeckHeight
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                        dpP0.Y = Cb + udtSetting.BNeckHeight

                        dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + udtSetting.BNeckHeight
                        AddArcBP(dpP0, dpP1, BNeckPt)
                End Select

            Case 11

                ' Styles 11 and 10 run identical code: P1 is placed ShLth/2 + 1.5 from the
                ' shoulder point toward the neck point, then LinePt re-places it LegLength from
                ' the shoulder point using the negated INCHtoRAD angle; P1 ends the first arc and
                ' starts the second.
                Locate(gdpBShldPt, BNeckPt, udtMeas.ShLth / 2 + 1.5, P1)
                dAngle = INCHtoRAD(gdpBShldPt, P1, 1)
                LegLength = LINELENGTH(gdpBShldPt, P1)
                LinePt(gdpBShldPt, P1, LegLength, -dAngle, P1)
                Locate(BNeckPt, P1, 0.25, dpP1)
                dpP1.Y = dpP1.Y - 0.1
                AddArcBP(BNeckPt, dpP1, P1)

                ' The second arc returns to center back at the unlowered Cb, passing through a
                ' point 0.5 from it.
                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = Cb

                dpP2.X = -(gdBodyWidth)
                dpP2.Y = Cb
                AddArcBP(P1, dpP1, dpP2)

            Case 10
                ' Same construction as style 11.
                Locate(gdpBShldPt, BNeckPt, udtMeas.ShLth / 2 + 1.5, P1)
                dAngle = INCHtoRAD(gdpBShldPt, P1, 1)
                LegLength = LINELENGTH(gdpBShldPt, P1)
                LinePt(gdpBShldPt, P1, LegLength, -dAngle, P1)
                Locate(BNeckPt, P1, 0.25, dpP1)
                dpP1.Y = dpP1.Y - 0.1
                AddArcBP(BNeckPt, dpP1, P1)

                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = Cb

                dpP2.X = -(gdBodyWidth)
                dpP2.Y = Cb
                AddArcBP(P1, dpP1, dpP2)

            Case 7

                ' set connect-to point to vertical
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    ' If the lowered neck would pass the hem level, bd is put at BackFinLength +
                    ' 1; otherwise the drop is at least 3, e.g. Cb 17 gives bd 14 for depth 2 and
                    ' 12 for depth 5.
                    bd = BackFinLength + 1
                Else
                    If udtSetting.BNeckDepth < 3 Then
                        bd = Cb - 3
                    Else
                        bd = Cb - udtSetting.BNeckDepth
                    End If
                End If

                Select Case udtStyle.BDarts
                    Case 0, 1, 3
                        ' Without shoulder darts the neck starts with a horizontal line at Cb
                        ' whose length is kept in LegLength and added to the arc for
                        ' gdBNeckLength.
                        dpP0.X = -(gdBodyWidth)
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

                        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt) + LegLength
                    Case 2
                        ' shoulder dart
                        dpP0.X = -(gdBodyWidth)
                        ' Shoulder dart drawn as in the flat style, but at the unlowered Cb.
                        dpP0.Y = Cb

                        dpP1.X = -(gdBodyWidth - 0.5)
                        dpP1.Y = Cb
                        AddArcBP(dpP0, dpP1, gdpLeftBackDt)
                        LegLength = LENGTHOFARC(dpP0, dpP1, gdpLeftBackDt)

                        Locate(gdpRightBackDt, BNeckPt, 0.25, P1)
                        P1.Y = P1.Y - 0.1
                        AddArcBP(gdpRightBackDt, P1, BNeckPt)

                        DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)
                        DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)

                        ' shoulder dart leg horizontal Y design line
                        TrueBackShoulderDart()

                        gdBNeckLength = LENGTHOFARC(gdpRightBackDt, P1, BNeckPt) + LegLength
                End Select

                ' draw back vertical
                dpP0.X = -(gdBodyWidth)
                ' A vertical drops ButtonWidth + 1 from the neck at center back.
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = Cb - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)

                ' DL is half the gap between the vertical's lower end and bd; both following lines
                ' meet at an apex at bd + DL + BNeckHeight, e.g. Cb 17, ButtonWidth 1 and bd 14
                ' give DL 0.5 and apex Y 14.5 + BNeckHeight.
                DL = (((Cb - (udtSetting.ButtonWidth + 1)) - bd) / 2)

                dpP0.X = -(gdBodyWidth)
                dpP0.Y = Cb - (udtSetting.ButtonWidth + 1)
                ' The apex X is BTorsoDartPosition - 0.25 in from the body edge, shifted by
                ' BNeckWidth.
                dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition - 0.25)) + udtSetting.BNeckWidth
                dpP1.Y = bd + DL + udtSetting.BNeckHeight
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = bd
                dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition - 0.25)) + udtSetting.BNeckWidth
                dpP1.Y = bd + DL + udtSetting.BNeckHeight
                AddLineBP(dpP0, dpP1)

            Case 14 ' patch pocket Neckline

                ' set connect-to point to vertical
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    ' Same bd rule as style 7.
                    bd = BackFinLength + 1
                Else
                    If udtSetting.BNeckDepth < 3 Then
                        bd = Cb - 3
                    Else
                        bd = Cb - udtSetting.BNeckDepth
                    End If
                End If


                Select Case udtStyle.BDarts
                    Case 0, 1, 3
                        ' Without darts the neck is a rising line plus arc as in the flat style;
                        ' this style records no neck length.
                        dpP0.X = -(gdBodyWidth)
                        dpP0.Y = Cb

                        dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + udtSetting.BNeckHeight
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                        dpP0.Y = Cb + udtSetting.BNeckHeight

                        dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + udtSetting.BNeckHeight
                        AddArcBP(dpP0, dpP1, BNeckPt)


                    Case 2
                        ' shoulder dart
                        dpP0.X = -(gdBodyWidth)
                        ' Shoulder dart drawn as in the flat style, without updating
                        ' gdBNeckLength.
                        dpP0.Y = Cb

                        dpP1.X = -(gdBodyWidth - 0.5)
                        dpP1.Y = Cb
                        AddArcBP(dpP0, dpP1, gdpLeftBackDt)

                        Locate(gdpRightBackDt, BNeckPt, 0.25, P1)
                        P1.Y = P1.Y - 0.1
                        AddArcBP(gdpRightBackDt, P1, BNeckPt)

                        DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)
                        DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)

                        ' shoulder dart leg horizontal Y design line
                        TrueBackShoulderDart()

                End Select

                ' side back placket
                dpP0.X = -(gdBodyWidth + BExtension)
                ' The placket vertical drops ButtonWidth + 1 from Cb; with BExtension reset to 0
                ' it lies on -gdBodyWidth.
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = Cb - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)

                ' An arc links the placket's lower end through a point near bd, offset by the
                ' width and height settings, to center back at bd, closing the opening.
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = Cb - (udtSetting.ButtonWidth + 1)
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = bd + 0.25 + udtSetting.BNeckHeight
                dpP2.X = -gdBodyWidth
                dpP2.Y = bd
                AddArcBP(dpP0, dpP1, dpP2)

            Case 2

                ' set connect-to point to vertical
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    ' Styles 2, 3 and 6 adjust Cb itself: a neck depth reaching past the hem level
                    ' puts Cb at BackFinLength + 1, otherwise Cb drops by BNeckDepth, e.g. Cb 17,
                    ' depth 30 and BackFinLength -10 give -9.
                    Cb = BackFinLength + 1
                Else
                    Cb = Cb - udtSetting.BNeckDepth
                End If

                ' An arc leaves center back through a point 0.25 across and ends 0.6875 across and
                ' 1.8125 up from the global neck point, plus the width and height settings; a
                ' straight line then finishes at BNeckPt.
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = Cb
                dpP2.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
                dpP2.Y = Cb + 1.8125 + udtSetting.BNeckHeight
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
                dpP0.Y = Cb + 1.8125 + udtSetting.BNeckHeight
                AddLineBP(dpP0, BNeckPt)

            Case 3 ' Crossover

                ' set connect-to point to vertical
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    Cb = BackFinLength + 1
                Else
                    Cb = Cb - udtSetting.BNeckDepth
                End If

                Select Case udtStyle.UClosure
                    Case 0, 1, 2, 3, 5, 7, 13 ' exposed crossing
                        ' For these closures the crossing is exposed: the run from center back to
                        ' BNeckPt is drawn as a CF line, and seam lines are added only for a
                        ' positive SeamAll.
                        dpP0.X = -(gdBodyWidth)
                        dpP0.Y = Cb

                        ' draw the CF, identifying the exposed area
                        DrawCF(dpP0, BNeckPt)

                        ' draw the seam
                        If udtSetting.SeamAll > 0 Then

                            ' locate the outside neckpoint of cf
                            Locate(dpP0, gdpBNeckPt, udtSetting.SeamAll, P2)
                            ' P2 is first placed SeamAll from the center back point toward the
                            ' global neck point, then LinePt re-places it SeamAll away at
                            ' gdRAngle; P3 is built the same way from the neck end with the
                            ' opposite angle.
                            LinePt(dpP0, P2, udtSetting.SeamAll, gdRAngle, P2)

                            ' locate outside nk point of cb
                            Locate(gdpBNeckPt, dpP0, udtSetting.SeamAll, P3)
                            LinePt(gdpBNeckPt, P3, udtSetting.SeamAll, -gdRAngle, P3)

                            ' get the front side intersect point
                            ' path_2_top
                            dpP0.X = -(gdBodyWidth + BExtension)
                            ' Intersecting the offset line P2-P3 with the body-edge vertical
                            ' running from Cb down to Y 0 gives Int1, where the seam line meets
                            ' center back.
                            dpP0.Y = Cb
                            ' cf_waist_seam
                            dpP1.X = -(gdBodyWidth + BExtension)
                            dpP1.Y = 0
                            FindInt(P2, P3, dpP0, dpP1, Int1)

                            ' path_2_top
                            DrawCB(P3, Int1)

                            ' path_2_bottom
                            dpP0.X = -(gdBodyWidth + BExtension)
                            dpP0.Y = Cb
                            DrawCB(dpP0, Int1)
                            'pat_seam_cf
                            Locate(P3, P2, -udtSetting.SeamAll, P2)
                            DrawCB(P3, P2)
                            'pat_seam_path_1
                            LinePt(P2, P3, udtSetting.SeamAll, gdRAngle, P3)
                            DrawCB(P2, P3)
                        End If

                    Case Else
                        ' Other closures draw one straight line from center back at the adjusted
                        ' Cb to the neck point.
                        dpP0.X = -(gdBodyWidth + BExtension)
                        dpP0.Y = Cb
                        ' cf_waist_seam
                        AddLineBP(dpP0, BNeckPt)
                End Select

            Case 5 ' invisible zipper
                ' The invisible zipper neck is lowered by BNeckDepth with no hem-level limit.
                Cb = Cb - udtSetting.BNeckDepth
                Select Case udtStyle.UClosure
                    Case 0, 1, 2, 3, 5, 7, 13 ' exposed crossing
                        ' create an outside front point at CF at neck depth
                        dpP0.X = -(gdBodyWidth + BExtension)
                        ' Arc markings run from center back through a point 0.25 across and 0.25 +
                        ' BNeckHeight up to the neck point.
                        dpP0.Y = Cb
                        ' create a point to the outside of the zip
                        dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + 0.25 + udtSetting.BNeckHeight ' neck height
                        DrawArcMarkings(dpP0, dpP1, BNeckPt)

                        ' draw the seam
                        If udtSetting.SeamAll > 0 Then

                            ' locate the center outside point
                            dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                            dpP1.Y = Cb + 0.25 + udtSetting.BNeckHeight ' neck height
                            ' ptr is the point that the neckline seam arc starts at
                            LocatePtArc(dpP0, dpP1, BNeckPt, 3, modJacketLiningNecklines.P2)
                            ' ptr2 is the point that the mirrorline seam arc starts at
                            LocatePtArc(dpP0, dpP1, BNeckPt, 3 - udtSetting.SeamAll, P3)
                            ' shift the mirrorline seam center point
                            LinePt(modJacketLiningNecklines.P2, P3, udtSetting.SeamAll, -gdRAngle, modJacketLiningNecklines.P2)

                            ' locate the outside neckpoint of cf
                            Locate(dpP0, gdpBNeckPt, udtSetting.SeamAll, P1)
                            ' Local P1 and P2 become the offset seam corners at the center back
                            ' and neck ends, built as in the crossover branch.
                            LinePt(dpP0, P1, udtSetting.SeamAll, gdRAngle, P1)

                            ' locate outside nk point of cb
                            Locate(gdpBNeckPt, dpP0, udtSetting.SeamAll, P2)
                            LinePt(gdpBNeckPt, P2, udtSetting.SeamAll, -gdRAngle, P2)

                            ' find the front side's point of intersection CF
                            Int1.X = -(gdBodyWidth + BExtension)
                            Int1.Y = Cb + udtSetting.SeamAll
                            ' draw neck arc
                            dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                            dpP1.Y = Int1.Y + 0.25 + udtSetting.BNeckHeight ' neck height
                            ' draw the neckline arc
                            DrawArcMarkings(P2, modJacketLiningNecklines.P2, Int1)
                            ' draw the cf
                            dpP0.X = -(gdBodyWidth + BExtension)
                            dpP0.Y = Cb
                            DrawCB(dpP0, Int1)

                            ' pat_seam_cb
                            Locate(P2, P1, -udtSetting.SeamAll, P1)
                            DrawCB(P2, P1)
                            ' pat_seam_path_1
                            LinePt(P1, P2, udtSetting.SeamAll, gdRAngle, P2)
                            DrawCB(P1, P2)
                        End If

                    Case Else
                        ' create an outside front point at CB at neck depth
                        dpP0.X = -(gdBodyWidth + BExtension)
                        dpP0.Y = Cb
                        ' create a point to the outside of the zip
                        dpP1.X = -(gdBodyWidth + BExtension - 0.25) + udtSetting.BNeckWidth
                        dpP1.Y = Cb + 0.25 + udtSetting.BNeckHeight
                        AddArcBP(dpP0, dpP1, BNeckPt)
                End Select

            Case 4 ' open collar
                ' The open collar keeps the unlowered Cb and joins center back to the neck point
                ' with one arc through a point 0.25 across.
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = Cb
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = Cb
                AddArcBP(dpP0, dpP1, BNeckPt)

            Case 6
                ' set connect-to point to vertical
                If Cb - udtSetting.BNeckDepth < BackFinLength Then
                    ' Cb adjusted as in style 2.
                    Cb = BackFinLength + 1
                Else
                    Cb = Cb - udtSetting.BNeckDepth
                End If
                ' Style 6 is two straight lines meeting at a point 1 in from the global neck
                ' point's X, shifted by BNeckWidth, at height Cb + BNeckHeight.
                dpP0.X = gdpBNeckPt.X - 1 + udtSetting.BNeckWidth
                dpP0.Y = Cb + udtSetting.BNeckHeight
                AddLineBP(dpP0, BNeckPt)
                dpP0.X = gdpBNeckPt.X - 1 + udtSetting.BNeckWidth
                dpP0.Y = Cb + udtSetting.BNeckHeight
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = Cb
                AddLineBP(dpP0, dpP1)
        End Select

        ' ****************************************************************************

        gActiveCAD.SetLayer(-1, 129)
        ' A back neckline value with no case draws no neckline, though the dart calculation above
        ' still runs; the front layer and color are then restored as at the end of
        ' DrawLiningCenterBack.
        gActiveCAD.SetColor(-1, colFacingFront)

    End Sub
End Module
