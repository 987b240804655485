' Draws waist darts, or pleats in their place, on the dress and jumpsuit front and back pattern
' pieces, with one to four per piece. Each routine gathers measurements and the dart point,
' derives a width, places the first dart or pleat at the dart point, then steps the others
' sideways by a spacing chosen from the style's count. Each later tip sits a further 0.25 closer
' to the waist. Dress routines take the waist level from udtSetting.FinLength and jumpsuit
' routines from the Y of the waist point passed in. All of them overwrite shared module points
' (WaistLeftDart, WaistRightDart, WaistDartCenter, dpP0, dpP1, dpP2), which therefore hold the
' last dart drawn once a routine returns.
Partial Module modSheathWaistDarts

    '--------------------------------------------------------
    '- This procedure controls the drawing of darts or    -
    '- pleats                                             -
    '--------------------------------------------------------
    Friend Sub DressBackWaistDarts()
        ' Holds the sideways step between darts; it stays 0 when NumBWaistDarts is outside 2 to 4,
        ' and then only the first dart is drawn.
        Dim trueNumDarts As Double = 0
        ' The pleat routine repeats every measurement step itself, so returning straight after it
        ' avoids drawing darts on top of the pleats.
        If udtStyle.BWaistPleats = True Then 'back waist pleats
            DressBackWaistPleats()
            Exit Sub
        End If
        ' The measurement calls run before the width is derived from BWaist and BHip, so the width
        ' reflects the current measurements.
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BWDart = GetBackWaistDartWidth(BWaist, BHip)
        ' A width under 0.125 draws nothing at all, not even the first dart, and leaves the shared
        ' points as the previous call left them.
        If BWDart < 0.125 Then Exit Sub 'No room for waistline dart
        ' The first dart is centred on the back dart point: for BUDartPoint.X = 3 and BWDart = 1,
        ' the legs fall at 2.5 and 3.5.
        WaistDartCenter.X = BUDartPoint.X
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        ' Both leg ends sit on the waistline at FinLength, and the tip lies LBDartLength lower in
        ' Y.
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.Y = udtSetting.FinLength
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength
        ' Only this first dart honours BDartShape; the added darts below are always drawn with
        ' straight legs.
        Select Case udtStyle.BDartShape
            Case 1 'curved
                dpP2.X = WaistRightDart.X
                ' The curve's middle point is 0.25 in Y from each waist end, on the tip side, at
                ' the same X as that end.
                dpP2.Y = WaistRightDart.Y - 0.25
                DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistRightDart)
                dpP2.X = WaistLeftDart.X
                dpP2.Y = WaistLeftDart.Y - 0.25
                DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistLeftDart)
            Case Else
                DrawDartLeg(WaistDartCenter, WaistRightDart)      'diamond
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
        End Select
        ' The centre line runs from the waist at the tip's X down to the tip.
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistLeftDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        ' Spacing is the gap from one dart's right leg to the next dart's left leg, and it
        ' tightens as the count grows, so that more darts fit in the piece.
        Select Case udtStyle.NumBWaistDarts
            Case 2 : trueNumDarts = 2
            Case 3 : trueNumDarts = 1.5
            Case 4 : trueNumDarts = 1
        End Select
        ' The three following Select blocks are cumulative: count 2 runs the first block, count 3
        ' the first two, and count 4 all three. Each block starts from the right leg left by the
        ' one before.
        Select Case udtStyle.NumBWaistDarts
            Case 2, 3, 4
                ' Example with spacing 1.5 and width 1, starting from a right leg at 3.5: the left
                ' leg moves to 5, the right leg to 6, and the tip centres at 5.5.
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                ' LocateMid1 supplies the tip's X, and its Y is replaced here. Each added dart's
                ' tip is 0.25 nearer the waist than the last, so the darts shorten by 0.25, 0.5
                ' and 0.75 in turn.
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.25
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Third dart, with the same example continued: the legs fall at 7.5 and 8.5 and the tip at
        ' X 8.
        Select Case udtStyle.NumBWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                ' Whatever X is set here is replaced by the LocateMid1 result on the next line.
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.5
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Fourth dart, drawn only when the count is 4, with its tip 0.75 nearer the waist than the
        ' first dart's tip.
        Select Case udtStyle.NumBWaistDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.75
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
    End Sub

    '--------------------------------------------------------
    '- This procedure controls the drawing of darts or    -
    '- pleats                                             -
    '--------------------------------------------------------
    Friend Sub DressFrontWaistPleats()
        ' DartWidth places the pleat group and FWDart sets each pleat's own width.
        Dim trueNumDarts As Double = 0
        Dim DartWidth As Double = 0

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' The side waist and side hip points are module fields that this routine fills but does
        ' not read afterwards.
        BustCupAdjustment(BustAdj)
        ' The side waist sits 0.75 inside the full hip width, on the negative X side, and the side
        ' hip lies HipDepth below the waist.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = udtSetting.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth
        DartWidth = GetFrontDartWidth(FWaist, FHip)
        FWDart = GetFrontWaistDartWidth(FWaist, FHip)
        ' Unlike the dart routines, a too-small width is raised to the 0.125 minimum, so a pleat
        ' is always drawn.
        If (FWDart < 0.125) Then FWDart = 0.125
        ' The right edge goes where a dart of DartWidth centred on the dart point would end, and
        ' the pleat extends FWDart leftward from there. Example: with a dart point at X -4,
        ' DartWidth 1.5 and FWDart 0.75, the edges fall at -3.25 and -4.0.
        WaistRightDart.X = FUDartPoint.X + (DartWidth / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.Y = udtSetting.FinLength
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength
        ' Each pleat edge is a vertical line from the tip depth to the waist, at the edge's own X,
        ' rather than a leg converging on the tip.
        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistRightDart)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        ' Front spacing is a step applied to both edges alike, so it is measured edge to edge
        ' rather than from gap to gap as on the back.
        Select Case udtStyle.NumFWaistDarts
            Case 2 : trueNumDarts = 2.25
            Case 3 : trueNumDarts = 1.75
            Case 4 : trueNumDarts = 1.25
        End Select
        ' The three following Select blocks are cumulative, as on the back, but they move
        ' leftward, toward more negative X.
        Select Case udtStyle.NumFWaistDarts
            Case 2, 3, 4
                ' Continuing the example with count 2 (step 2.25), the edges move to -6.25 and
                ' -5.5, keeping the width at 0.75.
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                ' Each added pleat's depth line sits 0.25 nearer the waist than the previous one.
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.25
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Third pleat, stepped left again by the same amount and made 0.5 shorter than the first.
        Select Case udtStyle.NumFWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.5
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Fourth pleat, drawn only when the count is 4.
        Select Case udtStyle.NumFWaistDarts
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.75
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
    End Sub

    '--------------------------------------------------------
    '- This procedure controls the drawing of darts or    -
    '- pleats                                             -
    '--------------------------------------------------------
    Friend Sub DressBackWaistPleats()
        ' Repeats the measurement steps of DressBackWaistDarts, because that routine returns
        ' before running them when pleats are chosen.
        Dim trueNumDarts As Double = 0
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BWDart = GetBackWaistDartWidth(BWaist, BHip)
        ' Unlike the front pleats, the back pleats give up entirely under 0.125 instead of
        ' clamping to that width.
        If BWDart < 0.125 Then Exit Sub 'No room for waistline dart
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = udtSetting.FinLength
        WaistDartCenter.X = BUDartPoint.X
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength
        ' Pleat edges drop vertically to the depth line rather than converging to a tip, which
        ' sets this routine apart from the back darts.
        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistRightDart)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        Select Case udtStyle.NumBWaistDarts
            Case 2 : trueNumDarts = 2
            Case 3 : trueNumDarts = 1.5
            Case 4 : trueNumDarts = 1
        End Select
        ' Cumulative blocks as in the back darts: each pleat starts one spacing to the right of
        ' the previous right edge and is BWDart wide.
        Select Case udtStyle.NumBWaistDarts
            Case 2, 3, 4
                ' Example: with the first pleat at 2.5 to 3.5, width 1 and count 2 (spacing 2),
                ' the second pleat spans 5.5 to 6.5.
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.25
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Third pleat, whose depth line sits 0.5 nearer the waist than the first.
        Select Case udtStyle.NumBWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.5
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Fourth pleat, drawn only when the count is 4.
        Select Case udtStyle.NumBWaistDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.75
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
    End Sub

    '--------------------------------------------------------
    '- This procedure controls the drawing of darts or    -
    '- pleats                                             -
    '--------------------------------------------------------
    Friend Sub JumpsuitFrontWaistDarts(ByVal CfWaistPt As Point2d)
        Dim trueNumDarts As Double = 0
        Dim DartWidth As Double = 0

        ' With pleats selected, the whole job passes to the pleat routine with the same waist
        ' point.
        If udtStyle.FWaistPleats Then
            JumpsuitFrontWaistPleats(CfWaistPt)
            Exit Sub
        End If
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)
        ' The side points take their Y from CfWaistPt rather than FinLength, so they follow the
        ' jumpsuit's own waistline.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = -FHip
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
        DartWidth = GetFrontDartWidth(FWaist, FHip)
        FWDart = GetFrontWaistDartWidth(FWaist, FHip)
        ' Here a small width stops the routine, whereas the pleat variant clamps it to 0.125.
        If FWDart < 0.125 Then Exit Sub 'No room for waistline dart
        ' The placement matches the front pleats: the right leg sits half a DartWidth from the
        ' dart point, and the dart is FWDart wide leftward from there.
        WaistRightDart.X = FUDartPoint.X + (DartWidth / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        WaistLeftDart.Y = CfWaistPt.Y
        WaistRightDart.Y = CfWaistPt.Y
        ' The tip lies LFDartLength below the passed waist point's Y, and the legs converge on it.
        WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength
        ' Only the first dart follows FDartShape; the later front darts always use straight legs.
        Select Case udtStyle.FDartShape
            Case 1 'curved
                dpP2.X = WaistRightDart.X
                dpP2.Y = WaistRightDart.Y - 0.25
                DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistRightDart)
                dpP2.X = WaistLeftDart.X
                dpP2.Y = WaistLeftDart.Y - 0.25
                DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistLeftDart)
            Case Else
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
        End Select
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        ' The front spacings are 2.25, 1.75 and 1.25 for counts 2, 3 and 4; other counts draw just
        ' one dart.
        Select Case udtStyle.NumFWaistDarts
            Case 2 : trueNumDarts = 2.25
            Case 3 : trueNumDarts = 1.75
            Case 4 : trueNumDarts = 1.25
        End Select
        ' Each added dart shifts both legs left by the step, so for a width of 0.75 and a step of
        ' 2.25 the gap between neighbouring darts is 1.5.
        Select Case udtStyle.NumFWaistDarts
            Case 2, 3, 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.25
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                ' These front dart blocks start their centre line at dpP1 where the others use
                ' dpP0, and both points are shared module state.
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                DrawDartCenter(dpP1, WaistDartCenter)
        End Select
        ' Third dart, whose tip sits 0.5 nearer the waist than the first.
        Select Case udtStyle.NumFWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.5
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                DrawDartCenter(dpP1, WaistDartCenter)
        End Select
        ' Fourth dart, drawn only when the count is 4.
        Select Case udtStyle.NumFWaistDarts
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.75
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                DrawDartCenter(dpP1, WaistDartCenter)
        End Select
    End Sub

    '--------------------------------------------------------
    '- This procedure controls the drawing of darts or    -
    '- pleats                                             -
    '--------------------------------------------------------
    Friend Sub JumpsuitBackWaistDarts(ByVal CbWaistPt As Point2d)
        Dim trueNumDarts As Double = 0

        If udtStyle.BWaistPleats = True Then 'back waist pleats
            JumpsuitBackWaistPleats(CbWaistPt)
            Exit Sub
        End If
        ' Unlike the dress version, this routine calls neither GetSkirtFinLength nor
        ' GetEmpireFinLength, because CbWaistPt supplies the waist level.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BWDart = GetBackWaistDartWidth(BWaist, BHip)
        If BWDart < 0.125 Then Exit Sub 'No room for waistline dart
        ' The legs are centred on the back dart point, at the Y of the passed back waist point.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = CbWaistPt.Y
        ' LocateMid1 supplies the tip's X from the two leg ends; its Y is then set LBDartLength
        ' below the waist.
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength
        ' Same curved or straight choice as the dress back dart, with the curve's middle point
        ' 0.25 from each end on the tip side.
        Select Case udtStyle.BDartShape
            Case 1 'curved
                dpP2.X = WaistRightDart.X
                dpP2.Y = WaistRightDart.Y - 0.25
                DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistRightDart)
                dpP2.X = WaistLeftDart.X
                dpP2.Y = WaistLeftDart.Y - 0.25
                DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistLeftDart)
            Case Else
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
        End Select
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistLeftDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        ' Back spacings are 2, 1.5 and 1 for counts 2, 3 and 4, matching the dress back darts.
        Select Case udtStyle.NumBWaistDarts
            Case 2 : trueNumDarts = 2
            Case 3 : trueNumDarts = 1.5
            Case 4 : trueNumDarts = 1
        End Select
        ' Cumulative blocks step rightward: each new left leg is one spacing beyond the previous
        ' right leg.
        Select Case udtStyle.NumBWaistDarts
            Case 2, 3, 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.25
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Third dart. Its X set here is superseded by LocateMid1 on the following lines.
        Select Case udtStyle.NumBWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.5
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Fourth dart, with its tip 0.75 nearer the waist than the first.
        Select Case udtStyle.NumBWaistDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + trueNumDarts
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.75
                DrawDartLeg(WaistDartCenter, WaistLeftDart)
                DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
    End Sub

    '--------------------------------------------------------
    '- This procedure controls the drawing of darts or    -
    '- pleats                                             -
    '--------------------------------------------------------
    Friend Sub JumpsuitFrontWaistPleats(ByVal CfWaistPt As Point2d)
        Dim trueNumDarts As Double = 0
        Dim DartWidth As Double = 0
        ' Measurements are gathered again here because JumpsuitFrontWaistDarts hands over before
        ' collecting them.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = -FHip
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
        DartWidth = GetFrontDartWidth(FWaist, FHip)
        FWDart = GetFrontWaistDartWidth(FWaist, FHip)
        ' A too-small width is raised to 0.125, so at least one pleat is always drawn.
        If (FWDart < 0.125) Then FWDart = 0.125
        ' The edges are placed as in the front darts, with the right edge half a DartWidth from
        ' the dart point and the left edge FWDart further left.
        WaistRightDart.X = FUDartPoint.X + (DartWidth / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        WaistLeftDart.Y = CfWaistPt.Y
        WaistRightDart.Y = CfWaistPt.Y
        WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength
        ' Vertical edge lines run from the depth line to the waist, followed by the centre line.
        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistRightDart)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        Select Case udtStyle.NumFWaistDarts
            Case 2 : trueNumDarts = 2.25
            Case 3 : trueNumDarts = 1.75
            Case 4 : trueNumDarts = 1.25
        End Select
        ' Cumulative leftward blocks: every added pleat shifts both edges by the same step, and
        ' its depth line sits a further 0.25 nearer the waist.
        Select Case udtStyle.NumFWaistDarts
            Case 2, 3, 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.25
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Third pleat, made 0.5 shorter than the first.
        Select Case udtStyle.NumFWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.5
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Fourth pleat, drawn only when the count is 4.
        Select Case udtStyle.NumFWaistDarts
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - trueNumDarts
                WaistRightDart.X = WaistRightDart.X - trueNumDarts
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.75
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
    End Sub

End Module
