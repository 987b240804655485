''' <summary>
''' Draws bra-top pattern pieces in three styles onto numbered CAD layers, using measurements and
''' settings kept outside this module. HorizontalBraTop and VerticalBraTop first fill the shared
''' contour points and dart angles through GetContourPoints. GatheredBraTop instead builds its bust
''' point from udtMeas and CalcBodiceSideBustDart. Each style reads GetChest to place the back's
''' side edge and draws each piece in its own layer and colour. Each then adds seams per layer only
''' when udtSetting.SeamAll is above zero, and shifts pieces apart with SeparatePieces. The
''' module-level points are scratch state shared by all three Subs, and each Sub calls its fill
''' routines before reading them.
''' </summary>
Module modBrasArmstrong

    Dim bReturnVal As Boolean = Nothing

    ''' <summary>
    ''' These points and SideTop, SideBottom and SideDartPt are filled by CalcBodiceSideBustDart in
    ''' GatheredBraTop; of them only FArmDepth is read in this module.
    ''' </summary>
    Dim FArmDepth As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    Dim WaistLeft As modStructures.Point2d
    Dim WaistRight As modStructures.Point2d
    Dim WaistDartCenter As modStructures.Point2d
    Dim WaistDartPt As modStructures.Point2d
    Dim SideDartCenter As modStructures.Point2d

    Dim CfAngle As Double = Nothing
    Dim SideseamInt As modStructures.Point2d

    Dim BChest As Double = Nothing 'measure (uc)
    ''' <summary>
    ''' Scratch points reused for edges, text anchors and offsets; each block sets them just before
    ''' the call that reads them.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim FChest As Double = Nothing 'measure
    Dim BustPt As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim LegLength As Double = Nothing 'calculated length
    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim SideTop As modStructures.Point2d
    Dim SideBottom As modStructures.Point2d
    Dim SideDartPt As modStructures.Point2d
    Dim BustAdj As Double = Nothing
    Dim TopBod As modStructures.Point2d
    Dim RContour As modStructures.Point2d
    Dim LContour As modStructures.Point2d
    Dim BLContour As modStructures.Point2d
    Dim BRContour As modStructures.Point2d

    ''' <summary>
    ''' These contour points, along with DartPoint, CBraTop, CBraBot, the L/R contours and
    ''' SideseamInt, are outputs of GetContourPoints. The horizontal and vertical styles overwrite
    ''' some of them in place with LinePt, so after a call they no longer match what
    ''' GetContourPoints returned.
    ''' </summary>
    Dim CTContour As modStructures.Point2d
    Dim CBContour As modStructures.Point2d
    Dim STContour As modStructures.Point2d
    Dim SBContour As modStructures.Point2d
    Dim CBraTop As modStructures.Point2d
    Dim CBraBot As modStructures.Point2d
    Dim BraBotPt As modStructures.Point2d
    Dim TopAngle As Double = Nothing
    Dim BotAngle As Double = Nothing
    Dim SideDist As Double = Nothing

    ''' <summary>
    ''' Builds an upper cup on layer 100, a lower cup on 102 and a back on 104, splitting the cup at
    ''' a dart whose legs are turned by TopAngle and BotAngle. It stores edge lengths in gd globals
    ''' and ends with straps.
    ''' </summary>
    Friend Sub HorizontalBraTop()

        Dim TempTopPoint As New modStructures.Point2d
        Dim TempBotPoint As New modStructures.Point2d
        Dim TTop As New modStructures.Point2d
        Dim TBot As New modStructures.Point2d
        Try

            ' Must run first: DartPoint, every contour point and all three angles used below come
            ' from this call.
            GetContourPoints(DartPoint, CTContour, CBContour, CBraTop, CBraBot, LContour, RContour, BLContour, BRContour, STContour, SBContour, SideseamInt, TopAngle, BotAngle, CfAngle)

            GetChest(FChest, BChest)

            'CF Top:
            SideDist = Math.Abs(-(gdBodyWidth - (BChest - 0.5)) - STContour.X)
            ' SideDist is the gap between the side contour and x = -(gdBodyWidth - (BChest -
            ' 0.5)). For example, gdBodyWidth 10 and BChest 4 give -6.5, and STContour.X -4 gives
            ' SideDist 2.5, so TTop lands at -6.5. Because of Math.Abs, a contour already left of
            ' that edge is pushed further left instead.
            TTop.X = STContour.X - SideDist
            TTop.Y = STContour.Y

            ' TBot takes the same shift, so the back's side edge is the side contour moved
            ' sideways with its slope unchanged.
            TBot.X = SBContour.X - SideDist
            TBot.Y = SBContour.Y
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            AddLineBP(CTContour, CBraTop)

            dpP1.X = RContour.X + 0.25
            dpP1.Y = RContour.Y
            AddLineBP(CBraTop, RContour)
            ' Edge lengths are kept in gd globals so they remain available after this Sub returns.
            gdFNeckLength = LINELENGTH(CBraTop, RContour)
            'Dart:
            Locate(DartPoint, CTContour, 1, P0)
            AddLineBP(CTContour, P0)

            ' LegLength is measured before the call, so LinePt gets the point's existing distance
            ' from DartPoint. The result replaces STContour, so the later lines and gdFArmLength
            ' use the turned point.
            LegLength = LINELENGTH(DartPoint, STContour)
            LinePt(DartPoint, STContour, LegLength, TopAngle, STContour)
            LegLength = LINELENGTH(DartPoint, SideseamInt)
            ' SideseamInt is turned by the same TopAngle, and the result becomes the upper cup's
            ' dart leg end.
            LinePt(DartPoint, SideseamInt, LegLength, TopAngle, TempTopPoint)

            Locate(DartPoint, TempTopPoint, 1, P1)
            Locate(DartPoint, TempTopPoint, 0.75, P2)
            AddLineBP(P1, TempTopPoint)
            AddArcBP(P0, P2, P1)

            dpP1.X = RContour.X - 0.25
            dpP1.Y = RContour.Y
            AddLineBP(RContour, STContour)
            ' Measured after STContour was turned, so this length follows the moved dart leg.
            gdFArmLength = LINELENGTH(STContour, RContour)
            AddLineBP(STContour, TempTopPoint)

            DrawDOGS(TempTopPoint, CTContour)
            dpP0.X = DartPoint.X
            dpP0.Y = TempTopPoint.Y + 1
            gsPieceName = "Upper Cup"
            DrawStyleText(dpP0, 100)
            ' dpP0 sits level with TempTopPoint at CTContour.X, so the pair handed to AlignPieces
            ' is a horizontal reference for layer 100.
            dpP0.X = CTContour.X
            dpP0.Y = TempTopPoint.Y
            AlignPieces(100, TempTopPoint, CTContour, TempTopPoint, dpP0)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(CBContour, CBraBot)

            dpP1.X = BRContour.X + 0.25
            dpP1.Y = BRContour.Y
            AddLineBP(CBraBot, BRContour)
            gdFRBottomBand = LINELENGTH(CBraBot, BRContour)

            'Dart:
            Locate(DartPoint, CBContour, 1, P0)
            AddLineBP(CBContour, P0)

            LegLength = LINELENGTH(DartPoint, SBContour)
            LinePt(DartPoint, SBContour, LegLength, BotAngle, SBContour)
            LegLength = LINELENGTH(DartPoint, SideseamInt)
            LinePt(DartPoint, SideseamInt, LegLength, BotAngle, TempBotPoint)

            AddLineBP(BRContour, SBContour)
            gdFLBottomBand = LINELENGTH(BRContour, SBContour)
            AddLineBP(SBContour, TempBotPoint)

            Locate(DartPoint, TempBotPoint, 1, P1)
            Locate(DartPoint, TempBotPoint, 0.75, P2)
            AddLineBP(P1, TempBotPoint)
            AddArcBP(P0, P2, P1)

            DrawDOGS(TempBotPoint, CBContour)
            dpP0.X = DartPoint.X
            dpP0.Y = TempBotPoint.Y + 2
            gsPieceName = "Lower Cup"
            DrawText(dpP0, 102)
            dpP0.X = CBContour.X
            dpP0.Y = TempBotPoint.Y
            AlignPieces(102, TempBotPoint, CBContour, TempBotPoint, dpP0)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            ' Back piece: a 1-unit vertical edge at x = -(gdBodyWidth - 0.75) above TBot.Y, a
            ' bottom edge to TBot, and an arc from that edge's top to TTop. The arc passes through
            ' a point 0.25 nearer x = 0.
            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TBot.Y + 1
            dpP1.X = -(gdBodyWidth - 0.75)
            dpP1.Y = TBot.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TBot.Y

            ' dpP1 still holds the bottom of the vertical edge here, because the intervening lines
            ' only reset dpP0.
            AddLineBP(TBot, dpP1)
            gdBRBottomBand = LINELENGTH(TBot, dpP1)

            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TBot.Y + 1

            dpP1.X = -(gdBodyWidth - 1)
            dpP1.Y = TBot.Y + 1

            AddArcBP(dpP0, dpP1, TTop)
            gdBNeckLength = LENGTHOFARC(dpP0, dpP1, TTop)

            AddLineBP(TTop, TBot)

            ' The DOGS line runs 0.5 above the bottom edge, from 2 in from the body edge to 1
            ' short of TBot.
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = TBot.Y + 0.5
            dpP1.X = TBot.X - 1
            dpP1.Y = TBot.Y + 0.5
            DrawDOGS(dpP0, dpP1)

            'TEXTBACK
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            ' As with layer 100 above, each seam call reuses the layer and colour pair the piece
            ' was drawn with.
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

            dpP0.X = 0.0
            dpP0.Y = 1.0
            ' Layer 100 moves up 1 and layer 104 left 4; layer 102 stays where drawn.
            SeparatePieces(100, dpP0)
            dpP0.X = -4.0
            dpP0.Y = 0.0
            SeparatePieces(104, dpP0)

            Straps(CBraTop.Y + 9, 25)

        Catch ex As Exception
            ' Any exception skips the remaining steps and passes the method name to GeneralError.
            ' Entities already added are not removed here.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a vertically split cup: a centre piece on layer 100, a side piece on layer 104 and a
    ''' back yoke on layer 132. The centre and side pieces are bounded by arcs passing 0.25 either
    ''' side of DartPoint.
    ''' </summary>
    Friend Sub VerticalBraTop()

        Dim TempTopPoint As New modStructures.Point2d
        Dim TempBotPoint As New modStructures.Point2d

        Try

            GetContourPoints(DartPoint, CTContour, CBContour, CBraTop, CBraBot, LContour, RContour, BLContour, BRContour, STContour, SBContour, SideseamInt, TopAngle, BotAngle, CfAngle)

            GetChest(FChest, BChest)

            ' Same sideways shift as HorizontalBraTop, but here the shifted points become the
            ' yoke's side edge.
            SideDist = Math.Abs(-(gdBodyWidth - (BChest - 0.5)) - STContour.X)
            TempTopPoint.X = STContour.X - SideDist
            TempTopPoint.Y = STContour.Y

            TempBotPoint.X = SBContour.X - SideDist
            TempBotPoint.Y = SBContour.Y

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            dpP1.X = RContour.X + 0.25
            dpP1.Y = RContour.Y
            AddLineBP(CBraTop, RContour)

            ' CBraBot and BRContour are turned by -CfAngle about DartPoint at their existing
            ' distances and overwritten. The centre-front arc and the lower edge therefore use the
            ' turned points.
            LegLength = LINELENGTH(DartPoint, CBraBot)
            LinePt(DartPoint, CBraBot, LegLength, -CfAngle, CBraBot)
            AddArcBP(CBraTop, CTContour, CBraBot)

            LegLength = LINELENGTH(DartPoint, BRContour)
            LinePt(DartPoint, BRContour, LegLength, -CfAngle, BRContour)
            dpP1.X = BRContour.X + 0.25
            dpP1.Y = BRContour.Y
            AddLineBP(CBraBot, BRContour)
            dpP1.X = DartPoint.X - 0.25
            dpP1.Y = DartPoint.Y
            ' The curve bulges through a point 0.25 toward negative x from DartPoint. The side
            ' piece's curve passes 0.25 the other way, so the two curves are 0.5 apart at
            ' DartPoint's height.
            AddArcBP(RContour, dpP1, BRContour)

        '---------------------
        'TEXTBACK
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            dpP1.X = LContour.X - 0.25
            dpP1.Y = LContour.Y
            ' The side piece runs from LContour down the side contour to BLContour and is closed
            ' by the arc below.
            AddLineBP(LContour, STContour)
            AddLineBP(STContour, SBContour)
            dpP1.X = BLContour.X - 0.25
            dpP1.Y = BLContour.Y
            AddLineBP(SBContour, BLContour)
            dpP1.X = DartPoint.X + 0.25
            dpP1.Y = DartPoint.Y
            AddArcBP(LContour, dpP1, BLContour)
        '---------------------
        'YOKEBACK
            gActiveCAD.SetLayer(-1, 132)
            gActiveCAD.SetColor(-1, colYBack)

            ' The yoke uses the same construction as the horizontal back, but without storing
            ' lengths.
            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TempBotPoint.Y + 1
            dpP1.X = -(gdBodyWidth - 0.75)
            dpP1.Y = TempBotPoint.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TempBotPoint.Y

            AddLineBP(TempBotPoint, dpP1)

            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TempBotPoint.Y + 1

            dpP1.X = -(gdBodyWidth - 1)
            dpP1.Y = TempBotPoint.Y + 1

            AddArcBP(dpP0, dpP1, TempTopPoint)

            AddLineBP(TempTopPoint, TempBotPoint)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

            ' The centre piece moves 3 toward positive x and the yoke 2 toward negative x; layer
            ' 104 stays put.
            dpP0.X = 3.0
            dpP0.Y = 0.0
            SeparatePieces(100, dpP0)
            dpP0.X = -2.0
            dpP0.Y = 0.0
            SeparatePieces(132, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a one-piece front on layer 100, symmetric about DartPoint's height, plus a back on
    ''' layer 104, then adds straps and a loop rectangle.
    ''' </summary>
    Friend Sub GatheredBraTop()
        Dim TempTopPoint As New modStructures.Point2d
        Dim TempBotPoint As New modStructures.Point2d
        Try

            ' BustAdj must be filled before DartPoint.Y uses it.
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            ' Example: BustPoint 7 gives X -3.5, and Cf 14, BustDepth 10 and BustAdj 0.5 give Y
            ' 7.25.
            DartPoint.X = -udtMeas.BustPoint / 2.0
            DartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj

            ' The back's top corner is at -(gdBodyWidth - BChest + 0.5), and the bottom corner is
            ' 0.25 further from x = 0 and 3 lower. For example, gdBodyWidth 10 and BChest 4 give
            ' -6.5 and -6.75.
            TempTopPoint.X = -(gdBodyWidth - (BChest - 0.5))
            TempTopPoint.Y = DartPoint.Y

            TempBotPoint.X = -(gdBodyWidth - (BChest - 0.75))
            TempBotPoint.Y = DartPoint.Y - 3

            ' Of these outputs, only FArmDepth is used below, to place the front's side edge.
            CalcBodiceSideBustDart(WaistLeft, WaistRight, SideTop,
            SideBottom, FSideWaist, FArmDepth, SideDartCenter,
            SideDartPt, WaistDartCenter, WaistDartPt)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The centre line spans BustRadius + 1 either side of DartPoint.Y, plus SeamAll at
            ' each end. For example, BustRadius 3 and SeamAll 0.5 give DartPoint.Y ± 4.5.
            dpP0.X = 0
            dpP0.Y = DartPoint.Y - (udtMeas.BustRadius + 1) - udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = DartPoint.Y + (udtMeas.BustRadius + 1) + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)
            ' The handle of the entity just added, the centre line, is what SetMirrorLineXData
            ' receives.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            ' The top edge curves from FArmDepth.X + 0.5 at BustRadius + 0.25 up to x = 0 at
            ' BustRadius + 1, passing level 0.25 before x = 0. The next arc mirrors it below.
            dpP0.X = FArmDepth.X + 0.5
            dpP0.Y = DartPoint.Y + (udtMeas.BustRadius + 0.25)
            dpP1.X = -0.25
            dpP1.Y = DartPoint.Y + (udtMeas.BustRadius + 1)
            dpP2.X = 0
            dpP2.Y = DartPoint.Y + (udtMeas.BustRadius + 1)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FArmDepth.X + 0.5
            dpP0.Y = DartPoint.Y - (udtMeas.BustRadius + 0.25)
            dpP1.X = -0.25
            dpP1.Y = DartPoint.Y - (udtMeas.BustRadius + 1)
            dpP2.X = 0
            dpP2.Y = DartPoint.Y - (udtMeas.BustRadius + 1)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FArmDepth.X + 0.5
            dpP0.Y = DartPoint.Y + (udtMeas.BustRadius + 0.25)
            ' The side arc bulges 0.1 beyond its end points, away from x = 0.
            dpP1.X = FArmDepth.X + 0.4
            dpP1.Y = DartPoint.Y
            dpP2.X = FArmDepth.X + 0.5
            dpP2.Y = DartPoint.Y - (udtMeas.BustRadius + 0.25)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = DartPoint.Y - 2
            dpP1.X = -1
            dpP1.Y = DartPoint.Y - 2
            DrawDOGS(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            ' The back uses the horizontal style's construction but with a 1.75 tall vertical
            ' edge; its lengths go to gdBLBottomBand and gdBLTopBand.
            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TempBotPoint.Y + 1.75
            dpP1.X = -(gdBodyWidth - 0.75)
            dpP1.Y = TempBotPoint.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TempBotPoint.Y

            AddLineBP(TempBotPoint, dpP1)
            gdBLBottomBand = LINELENGTH(TempBotPoint, dpP1)

            dpP0.X = -(gdBodyWidth - 0.75)
            dpP0.Y = TempBotPoint.Y + 1.75

            dpP1.X = -(gdBodyWidth - 1)
            dpP1.Y = TempBotPoint.Y + 1.75

            AddArcBP(dpP0, dpP1, TempTopPoint)
            gdBLTopBand = LENGTHOFARC(dpP0, dpP1, TempTopPoint)

            AddLineBP(TempTopPoint, TempBotPoint)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = TempBotPoint.Y + 0.5
            dpP1.X = TempBotPoint.X - 1
            dpP1.Y = TempBotPoint.Y + 0.5
            DrawDOGS(dpP0, dpP1)

            dpP0.X = -4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = TempBotPoint.Y + 0.5
            gsPieceName = "Back"
            DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
            ' Only the back is shifted, 4 toward negative x.
            dpP0.X = -4
            dpP0.Y = 0.0
            SeparatePieces(104, dpP0)

            ' Straps start 3 above the front's top edge at x = 0, which lies at DartPoint.Y +
            ' BustRadius + 1.
            Straps(DartPoint.Y + (udtMeas.BustRadius + 4), 25)
            RectangleTemplate(3, 1, "Loop", 129, colFacingFront)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
