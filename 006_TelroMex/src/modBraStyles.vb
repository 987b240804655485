' Drafts an underwire bra pattern from the measurements in udtMeas and the options in udtSetting
' and udtStyle, drawing each piece on its own CAD layer. UnderwireBraBase computes the shared
' construction points into module-level fields and then calls DrawBraCenterPiece, DrawBraUpperCup,
' DrawBraLowerCupHorizontal, DrawBraBackFullBand and Straps in that order. Each drawing routine
' reads those points and also rotates or overwrites some of them, so a later routine sees the
' changes made by an earlier one. The drawing routines record edge lengths in global totals such
' as gdNecklineElastic and gdFRBottomBand, and the base then scales, seams and separates the
' layers. Helper routines supply the chest, waist, dart and cup adjustments, and alternative cup,
' back and template drafts reuse the same fields.
Imports System.Math
Imports TelroMex.modGlobals
Imports TelroMex.modCalculations
Imports TelroMex.modStructures
Imports TelroMex.modFunctionCalls
Imports TelroMex.modLayerConstants
Imports TelroMex.modDartCalculations
Imports TelroMex.modText
Imports TelroMex.modLayers
Imports TelroMex.modMarkings
Imports TelroMex.modNecklines
Imports TelroMex.modErrorCodes


Module modBraStyles

    ''' <summary>
    ''' Module-level working state shared by every routine below. Values persist between calls, so
    ''' each draft routine depends on the fields set by whatever ran before it.
    ''' </summary>
    Dim Cwd, DartLength, ChestDiff, StrapWidth, StrapLength As Double
    Dim ScalePoint As Point2d
    Dim UpperBustSeamLength, LowerBustSeamLength, HorizontalDartAngle, _
    CFDartAngle, SSDartAngle As Double
    Dim MidLtDiagTop, MidRtDiagTop, MidLtDiagBottom, MidRtDiagBottom, RtDiagTop, _
    RtDiagBottom, LtDiagTop, LtDiagBottom, CPCfUpperMid, CPMidRtWireCurve, CPWaistRight As Point2d
    Dim dBraBandDiff, BustSeamAdj, BShHt, CurveAdj As Double
    Dim FStrapPt, BStrapPt As Point2d
    Dim dStrapWidthAdj As Double
    Dim USSHeight As Point2d
    Dim Cb As Double
    Dim TempFSSMid, TempCFLowerMid, UFSSMid, LFSSMid As Point2d
    Dim SideTopLength, SideBottomLength, RtWireCurveLength, LtWireCurveLength, BWaistDartAngle As Double
    ''' <summary>
    ''' Back and bodice reference points. BDartPoint, BWaistLeft and BWaistRight hold the back waist
    ''' dart that UnderwireBraBase sets up and the back band routines later read and shift.
    ''' </summary>
    Dim BWaistRight, BWaistLeft, BDartPoint, FArmDepth, FSideWaist, BArmDepth, BSideWaist, _
    CenterTop, CenterBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom As Point2d
    Dim SideDartAngle, WaistDartAngle, ShoulderDartAngle As Double
    Dim SideTop, SideBottom, WaistLeft, WaistRight, SideAtArm As Point2d
    Dim BSideseamLength, FWaist, BChest As Double
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim BodSideseam, FChest, Depth, BWaist As Double
    Dim SideWaist As Point2d
    Dim DartAngle As Double
    Dim FUDartPoint As Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' Scratch points reused by many routines. P0 to P5 carry no meaning from one routine to the
    ''' next and are overwritten freely.
    ''' </summary>
    Dim Int1, Int2, P0, P1, P2, P3, P4, P5 As Point2d
    Dim dAngle, CbWaist, BWaistDart As Double
    Dim ArmDepth As Point2d
    Dim BustAdj As Double
    Dim MidShlth As Point2d
    Dim nBodyWidth As Double
    ''' <summary>
    ''' CfTop, CFBottom and the CF mids all start on x = 0 in UnderwireBraBase. The FSS points lie
    ''' on the vertical at x = -(BustMound - BraCfWidth / 2). UFSSMid and LFSSMid are the upper and
    ''' lower cup ends on that side seam once the bust-curve check has run.
    ''' </summary>
    Dim MidBustCurve, MidLtWireCurve, MidRtWireCurve, MidLtBustCurve, MidRtBustCurve, MidWireCurve, _
    RtWireCurve, LtWireCurve, UBustPt, LBustPt, CfTop, CFBottom, CfMid, CFUpperMid, CFLowerMid, _
    CBTop, CBBottom, SSTop, SSBottom, FSSTop, FSSBottom, FSSMid As Point2d
    ''' <summary>
    ''' Parts of the drafted bust-curve length, compared with udtMeas.BustCurve in UnderwireBraBase
    ''' and ShapeTemplate.
    ''' </summary>
    Dim CurveLength1, CurveLength2, CurveLength3, CurveLength4 As Double

    ''' <summary>
    ''' Builds the full underwire bra in a fixed order: measurements and darts, then the
    ''' centre-front and back reference points, then the bust-curve length check that settles
    ''' UFSSMid and LFSSMid, then the pieces. The piece routines rotate shared points in turn, so
    ''' that order has to hold. Any exception is passed to GeneralError with this method's name
    ''' rather than propagating.
    ''' </summary>
    Friend Sub UnderwireBraBase()
        Try

            gActiveCAD.SetLayer(LAYER_PATTERN, 0)
            gActiveCAD.SetColor(LAYER_PATTERN, colUFront)
            ' BustAdj is passed to CalcNeckShoulderPoints below. CalcBraBodiceSideBustDart later
            ' recomputes it into the same field.
            BraBustCupAdjustment(BustAdj)

            ' find center front dart point
            GetFrontBraDartPoint(FUDartPoint)

            ' get chest
            GetBraChest(FChest, BChest)

            ' get waist
            GetWaist(FWaist, BWaist)

            ' get necklines and shoulder points
            CalcNeckline(Cb)
            CalcNeckShoulderPoints(BustAdj)

            ' Depth equals half of Cb, so CbWaist always works out to 1 here.
            Depth = (udtMeas.Cb / 2)
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            ' The dart point moves right by half the centre-front width. The centre front drafted
            ' at x = 0 therefore sits half a width left of it, and all CF points below are built
            ' on x = 0.
            FUDartPoint.X = FUDartPoint.X + (udtSetting.BraCfWidth / 2)
            BWaistDart = BraBackDartWidth()

            LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            ' Front strap length runs from the shifted dart point to the midpoint between the
            ' front shoulder and neck points.
            udtSetting.FStrapLength = LINELENGTH(FUDartPoint, FStrapPt)

            LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' Fills the module fields WaistLeft, WaistRight, SideDartAngle, SideWaist and ArmDepth
            ' through ByRef arguments. Through CalcBraWaistDartAngle it also overwrites BChest,
            ' FChest, BWaistDart and other sizing fields.
            CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            ' ArmDepth.X is -FChest as set inside CalcBraBodiceSideBustDart, so nBodyWidth =
            ' FChest + BChest, where BChest is now (UnderBust + 4) / 4. For example, FChest 9 and
            ' UnderBust 32 give 9 + 9 = 18. The back edge is drafted at x = -nBodyWidth.
            nBodyWidth = -(ArmDepth.X - BChest)

            ' Both waist points are pulled onto a circle of BustRadius around the dart point. This
            ' gives the underwire its radius before any cup lengths are measured.
            Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            ' ShoulderRight starts at the front strap midpoint, and ShoulderLeft is that leg
            ' turned by SideDartAngle about the dart point. Once ShoulderRight is cut back to
            ' BraHeight, ShoulderLeft is rebuilt from it so both legs have the same length.
            LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Each shoulder leg is turned a quarter of SideDartAngle, in opposite directions,
            ' before ShoulderDartAngle is measured. DrawBraUpperCup later turns CfTop and
            ' CFUpperMid back by that measured angle.
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            ' CfTop and CFBottom sit half of BraCfHeight above and below the dart point's height.
            ' CfMid, CFUpperMid and CFLowerMid all start at the dart point's height and are moved
            ' apart later by separate rotations.
            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2
            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            ' The centre back starts at x = -nBodyWidth, with its top 0.5 above the dart point and
            ' its bottom BraCbHeight + BraBand - 0.5 below it. For example, BraCbHeight 2 and
            ' BraBand 0.5 put CBBottom 2 below the dart point.
            CBTop.X = -nBodyWidth
            CBTop.Y = FUDartPoint.Y + 0.5

            CBBottom.X = -nBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight + udtSetting.BraBand - 0.5)

            'Center the dart at the side seam
            BDartPoint.X = -(nBodyWidth - 3 - BWaistDart / 2)
            ' The back dart opens 3 from the back edge. With nBodyWidth 18 and BWaistDart 0.5,
            ' BWaistLeft.X is -15, BDartPoint.X is -14.75 and BWaistRight.X is -14.5. The apex
            ' sits over the middle of the dart, 1 above the front dart point's height, and the
            ' legs start on y = 0.
            BDartPoint.Y = FUDartPoint.Y + 1
            BWaistRight.X = -(nBodyWidth - 3 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(nBodyWidth - 3)
            BWaistLeft.Y = 0

            ' Back strap length uses BDartPoint before the back band routine shifts it by
            ' BStrapOffset.
            udtSetting.BStrapLength = LINELENGTH(BDartPoint, BStrapPt)
            ' The measured dart angle is doubled, and each leg is turned by half of it in opposite
            ' directions. Both legs are then cut to BraCbHeight + 0.25, and the angle actually
            ' reached is measured again for the rotations below.
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 0.25, BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 0.25, BWaistLeft)
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            ' A vertical through ArmDepth.X meets the line from CBTop to BDartPoint at SSTop, the
            ' top of the side seam. SSBottom is placed BraCbHeight + 0.5 down that vertical.
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)

            Locate(SSTop, dpP1, udtSetting.BraCbHeight + 0.5, SSBottom)

            ' FSSTop is where the line from SSTop toward ShoulderLeft crosses the vertical at x =
            ' -(BustMound - BraCfWidth / 2). This fixes the front side seam's position from the
            ' bust mound measure.
            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            ' FSSBottom is where the vertical down from FSSTop meets the SSBottom–WaistLeft line,
            ' moved 0.375 right afterwards. FSSTop is raised by BraUnderarmHeight only after
            ' FSSBottom is found, so that setting changes the seam's top but not its bottom.
            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5
            FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            FSSBottom.X = FSSBottom.X + 0.375
            FSSTop.Y = FSSTop.Y + udtSetting.BraUnderarmHeight

            ' FSSMid is where the horizontal through the dart point crosses the front side seam.
            ' It is the split between upper and lower cup on the side.
            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            ' Turning CBTop and CBBottom by the full back dart angle about BDartPoint folds the
            ' back dart out of the centre-back line.
            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            ' The drafted bust curve is the sum of four parts: the side seam above FSSMid, both
            ' wire arcs (each bowed 0.25 off its chord), and the centre-front height.
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Locate(WaistLeft, FSSBottom, 0.25, MidLtWireCurve)
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Locate(WaistRight, CFBottom, 0.25, MidRtWireCurve)
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight

            ' Within 0.25 of the measure, both cup ends on the side seam stay at FSSMid. Otherwise
            ' a quarter of the difference is taken out at each of four places. For example, a
            ' drafted 20.5 against a measured 19.5 gives CurveAdj 0.25. A drafted curve that is
            ' too short gives a negative CurveAdj, so the same calls move the points the other
            ' way.
            If Abs(CurveLength4 - udtMeas.BustCurve) < 0.25 Then
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y

            ElseIf Abs(CurveLength4 - udtMeas.BustCurve) >= 0.25 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 4
                ' FSSTop first moves 0.15 toward FSSMid. UFSSMid and CFUpperMid then move CurveAdj
                ' toward the top, and CfTop is rebuilt BraCfHeight above the new CFUpperMid.
                Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                ' On the lower side, LFSSMid, CFLowerMid and both wire ends move CurveAdj along
                ' their arcs. The wire ends are then put back on the BustRadius circle so the wire
                ' radius is kept.
                LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)
                LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If

            ' The wire arcs are rebuilt with a 0.25 bow dropped 0.1, and their lengths are stored.
            ' DrawBraCenterPiece uses RtWireCurveLength for its wire edge, and the back band
            ' routines use LtWireCurveLength.
            Locate(WaistLeft, LFSSMid, 0.25, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            Locate(WaistRight, CFLowerMid, 0.25, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1
            RtWireCurveLength = LENGTHOFARC(CFLowerMid, MidRtWireCurve, WaistRight)
            LtWireCurveLength = LENGTHOFARC(LFSSMid, MidLtWireCurve, WaistLeft)

            ' draw components of underwire bra.

            DrawBraCenterPiece()
            ' The centre piece has already used WaistRight. From here the upper cup rotates CfTop
            ' and CFUpperMid, and the lower cup rotates CFLowerMid and reads the LowerBraBand
            ' value the centre piece set. The back band then rotates WaistRight and overwrites
            ' WaistLeft, so these calls must keep this order.
            DrawBraUpperCup()
            DrawBraLowerCupHorizontal()
            DrawBraBackFullBand()
            ' Straps are drawn at the origin and then moved up to twice BraHeight above
            ' ShoulderLeft, clear of the cups.
            Straps(ShoulderLeft.Y + udtSetting.BraHeight * 2)

            ' Stretch reduction shrinks a layer horizontally only, since the Y scale is 1. dpP0
            ' still holds (0, yOffset) from Straps, so that point is the scale base for each
            ' layer.
            If udtSetting.BraStretchType0 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction0 : ScalePoint.Y = 1
                ScaleSelectedPieces(LAYER_UFRONT, dpP0, ScalePoint)
            End If
            If udtSetting.BraStretchType1 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction1 : ScalePoint.Y = 1
                ScaleSelectedPieces(LAYER_USFRONT, dpP0, ScalePoint)
            End If
            If udtSetting.BraStretchType2 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction2 : ScalePoint.Y = 1
                ScaleSelectedPieces(LAYER_UBACK, dpP0, ScalePoint)
            End If
            If udtSetting.BraStretchType4 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction4 : ScalePoint.Y = 1
                ScaleSelectedPieces(LAYER_UCFRONT, dpP0, ScalePoint)
            End If
            ' Seam allowances are added layer by layer only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(LAYER_UFRONT, colUFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(LAYER_USFRONT, colUSFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(LAYER_UCFRONT, colUCFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(LAYER_UBACK, colUBack, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(LAYER_USBACK, colUSBack, True)
            End If

            ' Move all pieces out of the way.
            If udtStyle.Mastectomy = True Then
                ' Only one of the two options moves the LAYER_UMASTECTOMY pieces, and mastectomy
                ' is checked first when both are set. The pocket shifts 12 left and 5 up, or 3 up
                ' for the nursing style.
                dpP0.X = -12 : dpP0.Y = 5
                SeparatePieces(LAYER_UMASTECTOMY, dpP0)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(LAYER_UMASTECTOMY, colUSSFront, True)
                End If
            ElseIf udtStyle.NursingStyle = True Then
                dpP0.X = -12 : dpP0.Y = 3
                SeparatePieces(LAYER_UMASTECTOMY, dpP0)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(LAYER_UMASTECTOMY, colUSSFront, True)
                End If
            End If

            ' Each remaining layer is shifted by a fixed offset so the pieces stop overlapping:
            ' centre piece 7 right, upper cup 2 down, lower cup 5 down, and back 9 left and 2
            ' down.
            dpP0.X = 7 : dpP0.Y = 0
            SeparatePieces(LAYER_UCFRONT, dpP0)

            dpP0.X = 0 : dpP0.Y = -2
            SeparatePieces(LAYER_UFRONT, dpP0)
            dpP0.X = 0 : dpP0.Y = -5
            SeparatePieces(LAYER_USFRONT, dpP0)

            ' LAYER_UCBACK is moved and seamed only when there are two cup seams. It is the layer
            ' LowerBraCupHorizontalTwoPc draws its centre-side half on.
            If udtStyle.NumCupSeams = 2 Then
                dpP0.X = 5 : dpP0.Y = -6
                SeparatePieces(LAYER_UCBACK, dpP0)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(LAYER_UCBACK, colUCBack, True)
                End If
            End If

            dpP0.X = -9 : dpP0.Y = -2
            SeparatePieces(LAYER_UBACK, dpP0)

        Catch ex As Exception
            ' The failing method's name comes from reflection and is passed to GeneralError with
            ' the exception. Nothing is rethrown, so a failure leaves whatever was already drawn.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the centre-front bridge piece on LAYER_UCFRONT. Its wire edge copies the right cup's
    ''' wire length, then the piece is swung about its top outer corner, and its bottom band length
    ''' goes into gdFRBottomBand. BraClosure chooses between a mirrored whole piece, a plain edge
    ''' with an overlap tab, or no centre edge.
    ''' </summary>
    Friend Sub DrawBraCenterPiece()

        gdFLBottomBand = 0
        gdFRBottomBand = 0
        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_UCFRONT)
        gActiveCAD.SetColor(LAYER_PATTERN, colUCFront)

        Dim LenOfLine, FrontToBackAdj As Double

        ' The value written here stays in udtStyle and is read again by DrawBraLowerCupHorizontal,
        ' DrawBraUpperCupDiagonal and DrawBraLowerCupDiagonal.
        udtStyle.LowerBraBand = 1
        Select Case udtStyle.LowerBraBand
            Case 1

                ' cf Center top piece adjust
                CPCfUpperMid.X = 0
                CPCfUpperMid.Y = FUDartPoint.Y

                ' The wire bow point sits 0.25 from the top toward WaistRight, nudged 0.15 right.
                ' CPWaistRight is then placed RtWireCurveLength along that arc, so the centre
                ' piece's edge matches the cup's right wire.
                Locate(CPCfUpperMid, WaistRight, 0.25, CPMidRtWireCurve)
                CPMidRtWireCurve.X = CPMidRtWireCurve.X + 0.15

                LocatePtArc(CPCfUpperMid, CPMidRtWireCurve, WaistRight, RtWireCurveLength, CPWaistRight)

                ' Center piece adjustment shifts piece by same amount as the 
                ' waistsline was shifted away from front at Flip 

                Dim Pt1, P3 As Point2d
                ' Pt1, the top of the piece's outer edge at half of BraCfWidth, is the pivot. dpP1
                ' lies straight below it at the wire end's height.
                Pt1.X = udtSetting.BraCfWidth / 2
                Pt1.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                dpP1.X = udtSetting.BraCfWidth / 2
                dpP1.Y = CPWaistRight.Y

                ' LenOfLine is the horizontal gap from the wire end to that outer edge.
                ' FrontToBackAdj is half the bust point span minus that gap, plus 0.25. For
                ' example, BustPoint 7 and a gap of 3 give 0.75, which INCHtoRAD turns into the
                ' angle the piece is swung by.
                LenOfLine = LINELENGTH(CPWaistRight, dpP1)
                FrontToBackAdj = udtMeas.BustPoint / 2 - LenOfLine + 0.25

                dAngle = INCHtoRAD(Pt1, dpP1, FrontToBackAdj)

                dpP0.X = 0
                dpP0.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                LinePt(Pt1, dpP0, udtSetting.BraCfWidth / 2, -dAngle, P3)

                '' Draw Band and CF
                LegLength = LINELENGTH(Pt1, CPCfUpperMid)
                ' The upper mid, the bow point and the wire end are each turned by -dAngle about
                ' Pt1 at their own distance. The wire edge swings while the top corner stays
                ' fixed.
                LinePt(Pt1, CPCfUpperMid, LegLength, -dAngle, CPCfUpperMid)

                LegLength = LINELENGTH(Pt1, CPMidRtWireCurve)
                LinePt(Pt1, CPMidRtWireCurve, LegLength, -dAngle, CPMidRtWireCurve)

                LegLength = LINELENGTH(Pt1, CPWaistRight)
                LinePt(Pt1, CPWaistRight, LegLength, -dAngle, CPWaistRight)

                ' P3 is reset to the CF top directly above the turned upper mid, BraCfHeight up,
                ' so the CF edge stays vertical after the swing.
                P3.X = CPCfUpperMid.X
                P3.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                dpP0.X = P3.X + udtSetting.BraCfWidth / 2
                dpP0.Y = P3.Y
                AddLineBP(P3, dpP0)

                AddLineBP(P3, CPCfUpperMid)
                AddArcBP(CPCfUpperMid, CPMidRtWireCurve, CPWaistRight)

                ' The wire end drops 2 × BraBand for the band depth. The bottom arc runs from
                ' there to the centre edge, which lies BraBand below the wire end, bowing through
                ' a point 0.25 in from it.
                dpP0.X = CPWaistRight.X
                dpP0.Y = CPWaistRight.Y - (udtSetting.BraBand * 2)
                AddLineBP(CPWaistRight, dpP0)

                dpP0.X = CPWaistRight.X
                dpP0.Y = CPWaistRight.Y - (udtSetting.BraBand * 2)
                dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 - 0.25
                dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                dpP2.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                dpP2.Y = CPWaistRight.Y - udtSetting.BraBand
                AddArcBP(dpP0, dpP1, dpP2)

                gdFRBottomBand = LENGTHOFARC(dpP0, dpP1, dpP2)

                ' The circle marks the top of the wire edge and the filled rectangle marks the
                ' wire end, using the same marker kinds the cups and back band use.
                CircleMarking(CPCfUpperMid)
                FilledRectangleMarking(CPWaistRight)

                ' BraClosure 1 mirrors the half piece across its centre edge and adds the centre
                ' line. BraClosure 2 and 4 draw the centre edge plus a 0.375-wide overlap tab down
                ' to BraBand below the wire end. Any other value leaves the centre edge undrawn.
                Select Case udtStyle.BraClosure
                    Case 1
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - (udtSetting.BraBand * 2)
                        MirrorPiece(LAYER_UCFRONT, dpP0, dpP1)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        AddLineBP(dpP0, dpP1)
                    Case 2, 4
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        AddLineBP(dpP0, dpP1)
                        'Draw Overlap
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP1.Y = P3.Y
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP0.Y = CPWaistRight.Y - udtSetting.BraBand
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - udtSetting.BraBand
                        AddLineBP(dpP0, dpP1)
                End Select

                ' The label sits half a width right of the upper mid and 0.5 above the wire end.
                dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                dpP0.Y = CPWaistRight.Y + 0.5
                gsPieceName = "Center Piece"
                DrawText(dpP0, LAYER_UCFRONT)


            ' This layout builds the same swung wire edge, then cuts it to half of
            ' RtWireCurveLength and closes the bottom with a straight line across at that height.
            ' Its band length in gdFRBottomBand is that straight line.
            Case 2

                ' cf Center top piece adjust
                CPCfUpperMid.X = 0
                CPCfUpperMid.Y = FUDartPoint.Y

                Locate(CPCfUpperMid, WaistRight, 0.25, CPMidRtWireCurve)
                CPMidRtWireCurve.X = CPMidRtWireCurve.X + 0.15

                LocatePtArc(CPCfUpperMid, CPMidRtWireCurve, WaistRight, RtWireCurveLength, CPWaistRight)

                ' Center piece adjustment shifts piece by same amount as the 
                ' waistsline was shifted away from front at Flip 
                Dim Pt1, P3 As Point2d
                Pt1.X = udtSetting.BraCfWidth / 2
                Pt1.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight

                dpP1.X = udtSetting.BraCfWidth / 2
                dpP1.Y = CPWaistRight.Y

                LenOfLine = LINELENGTH(CPWaistRight, dpP1)
                FrontToBackAdj = udtMeas.BustPoint / 2 - LenOfLine + 0.25

                dAngle = INCHtoRAD(Pt1, dpP1, FrontToBackAdj)

                dpP0.X = 0
                dpP0.Y = CPCfUpperMid.Y + udtSetting.BraCfHeight
                LinePt(Pt1, dpP0, udtSetting.BraCfWidth / 2, -dAngle, P3)

                ''' Draw Band and CF  
                LegLength = LINELENGTH(Pt1, CPCfUpperMid)
                LinePt(Pt1, CPCfUpperMid, LegLength, -dAngle, CPCfUpperMid)

                LegLength = LINELENGTH(Pt1, CPMidRtWireCurve)
                LinePt(Pt1, CPMidRtWireCurve, LegLength, -dAngle, CPMidRtWireCurve)

                LegLength = LINELENGTH(Pt1, CPWaistRight)
                LinePt(Pt1, CPWaistRight, LegLength, -dAngle, CPWaistRight)
                ' Only X is set here; P3.Y keeps the height LinePt gave it. The top edge runs from
                ' this quarter-width point to the centre edge.
                P3.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 4

                Select Case udtStyle.BraClosure

                    Case 1, 2, 4
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        AddLineBP(P3, dpP0)

                        AddLineBP(P3, CPCfUpperMid)
                        LocatePtArc(CPCfUpperMid, CPMidRtWireCurve, CPWaistRight, RtWireCurveLength / 2, CPWaistRight)
                        AddArcBP(CPCfUpperMid, CPMidRtWireCurve, CPWaistRight)

                        dpP2.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP2.Y = CPWaistRight.Y
                        AddLineBP(dpP2, CPWaistRight)

                        gdFRBottomBand = LINELENGTH(dpP2, CPWaistRight)

                        CircleMarking(CPCfUpperMid)
                        FilledRectangleMarking(CPWaistRight)
                End Select

                Select Case udtStyle.BraClosure
                    Case 1
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y - (udtSetting.BraBand * 2)
                        MirrorPiece(LAYER_UCFRONT, dpP0, dpP1)

                        dpP0.X = P3.X - udtSetting.BraCfWidth / 2
                        dpP0.Y = CPWaistRight.Y + 0.5
                        gsPieceName = "Center Piece"
                        DrawText(dpP0, LAYER_UCFRONT)

                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y
                        DrawMarkings(dpP0, dpP1)

                    ' BraClosure 3 in this layout draws a BraCfWidth by BraCfHeight rectangle
                    ' instead. Its bottom is at the dart point's height and its left side is on x
                    ' = 0.
                    Case 3
                        dpP0.X = 0
                        dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        dpP1.X = udtSetting.BraCfWidth
                        dpP1.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        dpP1.X = 0
                        dpP1.Y = FUDartPoint.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = udtSetting.BraCfWidth
                        dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight
                        dpP1.X = udtSetting.BraCfWidth
                        dpP1.Y = FUDartPoint.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = FUDartPoint.Y
                        dpP1.X = udtSetting.BraCfWidth
                        dpP1.Y = FUDartPoint.Y
                        AddLineBP(dpP0, dpP1)

                    Case 2, 4
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y
                        DrawMarkings(dpP0, dpP1)
                        'Draw Overlap
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP1.Y = P3.Y
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP0.Y = P3.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP1.Y = CPWaistRight.Y
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2 + 0.375
                        dpP0.Y = CPWaistRight.Y
                        dpP1.X = CPCfUpperMid.X + udtSetting.BraCfWidth / 2
                        dpP1.Y = CPWaistRight.Y
                        AddLineBP(dpP0, dpP1)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Draws the upper cup on layer 0 for the horizontal-seam cup. It first turns CfTop and
    ''' CFUpperMid back by ShoulderDartAngle about the dart point, closing the shoulder dart. It
    ''' then draws the centre edge, the neckline chosen by UCupStyle, the bust seam shaped by
    ''' BraCupShape, the markings and the label, and levels the seam with AlignPieces. When
    ''' Mastectomy is set it also draws a pocket on LAYER_UMASTECTOMY.
    ''' </summary>
    Friend Sub DrawBraUpperCup()

        gdNecklineElastic = 0
        gdFLTopBand = 0
        LegLength = LINELENGTH(FUDartPoint, CfTop)
        LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)
        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
        ' LegLength is the seam leg from the turned upper mid to the dart point. The cup shape
        ' takes a fraction of it as the distance of the seam's bow point from the dart point.
        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        ' if 1, 2 contour will produce a cup seam
        Dim Radius As Double
        Dim Int2 As Point2d
        ' Shapes 0 to 3 give one half, three eighths, one quarter and one eighth of the leg; for
        ' example, a leg of 4 with shape 1 gives 1.5. Shape 4, or any value outside 0 to 4, leaves
        ' Radius at 0, which puts the bow point on the dart point itself.
        Select Case udtStyle.BraCupShape
            Case 0 : Radius = LegLength * 0.5
            Case 1 : Radius = LegLength * 0.375
            Case 2 : Radius = LegLength * 0.25
            Case 3 : Radius = LegLength * 0.125
            Case 4 : Radius = 0
        End Select

        ' *** Draw upper bra cup
        gActiveCAD.SetLayer(LAYER_PATTERN, 0)
        gActiveCAD.SetColor(LAYER_PATTERN, colUFront)

        ' CfTop takes CFUpperMid's X, so the two share a vertical, and is then placed BraCfHeight
        ' from CFUpperMid along it.
        CfTop.X = CFUpperMid.X
        Locate(CFUpperMid, CfTop, udtSetting.BraCfHeight, CfTop)
        AddLineBP(CFUpperMid, CfTop)
        ' Int1 is where the seam line from UFSSMid to CFUpperMid meets the line from the dart
        ' point to Int2, which is ShoulderLeft shifted by FStrapOffset. Int2 is then placed
        ' BraHeight from Int1; the negative distance sends it away from the dart point.
        Int2.X = ShoulderLeft.X + udtSetting.FStrapOffset
        Int2.Y = ShoulderLeft.Y
        FindInt(UFSSMid, CFUpperMid, FUDartPoint, Int2, Int1)
        Locate(Int1, FUDartPoint, -udtSetting.BraHeight, Int2)

        ' *** Draw Necklines and cf Neckline Piece(Notch)
        Select Case udtStyle.UCupStyle

            ' Elastic neckline: two arcs, one from CF top and one from the side seam top, each
            ' running to the strap point with a 0.25 bow and a 0.05 dip. Their lengths become
            ' gdNecklineElastic and gdFLTopBand.
            Case 1 ' Elastic       
                Locate(CfTop, Int2, 0.25, P0)
                P0.Y = P0.Y - 0.05
                AddArcBP(CfTop, P0, Int2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, Int2)

                Locate(FSSTop, Int2, 0.25, P0)
                P0.Y = P0.Y - 0.05
                AddArcBP(FSSTop, P0, Int2)
                gdFLTopBand = LENGTHOFARC(FSSTop, P0, Int2)

                gActiveCAD.SetLayer(LAYER_PATTERN, 0)
                gActiveCAD.SetColor(LAYER_PATTERN, colUFront)

            Case 2 ' Elastic with Notch

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''        
                ' Draw the upper Cup Neckline piece
                dStrapWidthAdj = udtSetting.StrapWidth + (udtSetting.StrapWidth * udtSetting.BraStretchReduction0)
                ' The strap gap is widened by the front stretch reduction; for example, StrapWidth
                ' 0.5 with BraStretchReduction0 0.2 gives 0.6. P0 and P1 are the gap's two ends
                ' across the strap line. P2 and P3 are the notch's bottom corners, set 2 ×
                ' StrapWidth from them at gdRAngle.
                Locate(Int2, FUDartPoint, dStrapWidthAdj / 2, P0)
                LinePt(Int2, P0, dStrapWidthAdj / 2, gdRAngle, P0)

                Locate(P0, Int2, dStrapWidthAdj, P1)
                Locate(P0, P1, udtSetting.StrapWidth * 2, P2)
                Locate(P1, P0, udtSetting.StrapWidth * 2, P3)
                LinePt(P0, P2, udtSetting.StrapWidth * 2, -gdRAngle, P2)
                LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)

                ' The side corner of the notch is raised 0.2 before the notch bottom is drawn
                ' across.
                P3.Y = P3.Y + 0.2
                AddLineBP(P2, P3)

                ' if notch exists, select Notch point
                ' Line from CfTop to top of notch
                Locate(CfTop, P0, 0.25, P0)
                ' Each neckline arc bows 0.25 from its start toward the notch with a 0.1 dip and
                ' ends at a notch corner. The CF arc's length is the neckline elastic, and the
                ' side arc's length is the top band.
                P0.Y = P0.Y - 0.1

                ' Arc from top of notch to bottom of notch.
                AddArcBP(CfTop, P0, P2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, P2)

                ' cf Strap contour ( top of Notch).
                Locate(FSSTop, P1, 0.25, P1)
                P1.Y = P1.Y - 0.1

                AddArcBP(FSSTop, P1, P3)

                gdFLTopBand = LENGTHOFARC(FSSTop, P1, P3)

            ' With no elastic, a single arc runs from CF top through the strap point to the side
            ' seam top. Only gdNecklineElastic is set, so gdFLTopBand stays 0 from the reset
            ' above.
            Case 3 ' Not with No Elastic
                ' Curve of Strap Top

                AddArcBP(CfTop, Int2, FSSTop)
                gdNecklineElastic = LENGTHOFARC(CfTop, Int2, FSSTop)

        End Select

        ' *** Upper Bust seam
        Locate(FUDartPoint, CFUpperMid, Radius, MidBustCurve)
        ' The seam bows through MidBustCurve. With shape 4 that point is the dart point, which is
        ' then also marked and labelled BP.
        AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)

        If udtStyle.BraCupShape = 4 Then
            CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            AddTextBP(MidBustCurve, gsPieceName)
        End If

        ' *** Waistline Marking
        CircleMarking(CFUpperMid)
        ' A circle notch 2 along the seam from the side marks the match with the lower cup. The
        ' filled circle marks UFSSMid, the side end of the seam.
        LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P1)
        CircleMarking(P1)
        AddLineBP(UFSSMid, FSSTop)
        FilledCircleMarking(UFSSMid)

        ' *** Dogs markings
        P0.X = CfTop.X
        ' The DrawDOGS pair starts 1 below CF top and heads toward a point 1 in and 1 below the
        ' side top. The ends are then pulled 1.5 and 1 along that line so the marks sit inside the
        ' piece.
        P0.Y = CfTop.Y - 1
        P1.X = FSSTop.X + 1
        P1.Y = FSSTop.Y - 1
        Locate(P0, P1, 1.5, P0)
        Locate(P1, P0, 1, P1)
        DrawDOGS(P0, P1)

        ' *** Piece Name
        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = UFSSMid.Y + 1.5
        gsPieceName = "Upper Cup"
        DrawText(dpP0, LAYER_UFRONT)

        ' *** align piece on waistline and amount of overlap
        dpP0.X = UFSSMid.X
        ' The target pair shares CFUpperMid.Y, so AlignPieces maps the seam chord from UFSSMid to
        ' CFUpperMid onto a level line at that height.
        dpP0.Y = CFUpperMid.Y
        AlignPieces(LAYER_UFRONT, UFSSMid, CFUpperMid, dpP0, CFUpperMid)

        ' *** draw upper Mastectomy
        If udtStyle.Mastectomy = True Then
            gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_UMASTECTOMY)
            gActiveCAD.SetColor(LAYER_PATTERN, colUSSFront)

            ' The pocket reuses the cup's bust seam and markings below a new top edge. That edge
            ' is an arc from halfway down the side seam to 0.25 below CF top, bowed 0.3 up from
            ' the midpoint of those two ends.
            LocateMid(FSSTop, UFSSMid, P0)
            Locate(CfTop, CFUpperMid, 0.25, P1)
            LocateMid(P0, P1, P2)
            P2.Y = P2.Y + 0.3
            AddArcBP(P0, P2, P1)
            AddLineBP(CFUpperMid, P1)

            Locate(FUDartPoint, CFUpperMid, Radius, MidBustCurve)
            AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)
            If udtStyle.BraCupShape = 4 Then
                CircleMarking(MidBustCurve)
            End If


            ' *** Waistline Marking
            CircleMarking(CFUpperMid)
            LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P1)
            CircleMarking(P1)
            AddLineBP(UFSSMid, P0)
            FilledCircleMarking(UFSSMid)

            DrawMarkings(UFSSMid, CFUpperMid)

            ' *** piece name
            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y + 1
            gsPieceName = "Mastectomy Pocket"
            DrawText(dpP0, LAYER_UMASTECTOMY)

            ' *** align piece on waistline and amount of overlap
            dpP0.X = UFSSMid.X
            dpP0.Y = CFUpperMid.Y

        End If
    End Sub
    ''' <summary>
    ''' Nursing variant of the upper cup. The top piece on layer 0 stops at a drop-down opening
    ''' between the midpoints of its centre and side edges. A full-height underlay with the strap
    ''' notch is drawn on LAYER_UMASTECTOMY. gdNecklineElastic and gdFLTopBand come from the opening
    ''' arcs rather than from the full neckline.
    ''' </summary>
    Friend Sub DrawBraUpperCupNursingStyle()

        gdNecklineElastic = 0
        gdFLTopBand = 0
        LegLength = LINELENGTH(FUDartPoint, CfTop)
        LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)
        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        ' if 1, 2 contour will produce a cup seam
        Dim Radius As Double
        Dim Int2, P2, P3, CfHalf, SSHalf, CfOpening, SSOpening As Point2d
        Select Case udtStyle.BraCupShape
            Case 0 : Radius = LegLength * 0.5
            Case 1 : Radius = LegLength * 0.375
            Case 2 : Radius = LegLength * 0.25
            Case 3 : Radius = LegLength * 0.125
            Case 4 : Radius = 0
        End Select

        Int2.X = ShoulderLeft.X + udtSetting.FStrapOffset
        Int2.Y = ShoulderLeft.Y

        FindInt(UFSSMid, CFUpperMid, FUDartPoint, Int2, Int1)
        Locate(Int1, FUDartPoint, -udtSetting.BraHeight, Int2)

        dStrapWidthAdj = udtSetting.StrapWidth + (udtSetting.StrapWidth * udtSetting.BraStretchReduction0)
        Locate(Int2, FUDartPoint, dStrapWidthAdj / 2, P0)
        LinePt(Int2, P0, dStrapWidthAdj / 2, gdRAngle, P0)

        Locate(P0, Int2, dStrapWidthAdj, P1)
        Locate(P0, P1, udtSetting.StrapWidth * 2, P2)
        Locate(P1, P0, udtSetting.StrapWidth * 2, P3)
        LinePt(P0, P2, udtSetting.StrapWidth * 2, -gdRAngle, P2)
        LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)
        P3.Y = P3.Y + 0.2

        ''' Draw upper Cup
        gActiveCAD.SetLayer(LAYER_PATTERN, 0)
        gActiveCAD.SetColor(LAYER_PATTERN, colUFront)

        ' CfHalf lies midway between CFUpperMid and CfTop, and the top piece's centre edge runs
        ' only up to it.
        CfTop.X = CFUpperMid.X
        LocateMid(CFUpperMid, CfTop, CfHalf)
        AddLineBP(CfHalf, CFUpperMid)

        ' The centre opening arc bows 0.25 toward P0 with a 0.1 dip and ends 0.375 along the arc
        ' toward P2, at CfOpening. Its length is the neckline elastic.
        Locate(CfHalf, P0, 0.25, P4)
        P4.Y = P4.Y - 0.1
        LocatePtArc(P2, P4, CfHalf, 0.375, CfOpening)
        AddArcBP(CfHalf, P4, CfOpening)
        gdNecklineElastic = LENGTHOFARC(CfHalf, P4, CfOpening)

        LocateMid(FSSMid, FSSTop, SSHalf)

        ' The side arc starts at SSHalf, midway between FSSMid and FSSTop. SSOpening is then set
        ' StrapWidth - 0.1 from CfOpening (for example 0.4 for a 0.5 strap), so the straight
        ' opening edge between them has that length.
        Locate(SSHalf, P1, 0.25, P5)
        P5.Y = P5.Y - 0.1
        LocatePtArc(P3, P5, SSHalf, 0.375, SSOpening)
        Locate(CfOpening, SSOpening, udtSetting.StrapWidth - 0.1, SSOpening)
        AddArcBP(SSHalf, P5, SSOpening)
        gdFLTopBand = LENGTHOFARC(SSHalf, P5, SSOpening)

        AddLineBP(CfOpening, SSOpening)

        ' *** Upper Bust seam
        Locate(FUDartPoint, CFUpperMid, Radius, MidBustCurve)
        AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)

        If udtStyle.BraCupShape = 4 Then
            CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            AddTextBP(MidBustCurve, gsPieceName)
        End If

        ' *** Waistline Marking
        CircleMarking(CFUpperMid)
        LocatePtArc(UFSSMid, MidBustCurve, CFUpperMid, 2, P4)
        CircleMarking(P4)
        AddLineBP(UFSSMid, SSHalf)
        FilledCircleMarking(UFSSMid)

        DrawMarkings(UFSSMid, CFUpperMid)

        ''Draw Upper Cup Underlay
        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_UMASTECTOMY)
        ' The underlay takes the full CF edge, the notch bottom and both notch arcs as in
        ' DrawBraUpperCup, with its own seam arc bowed 0.25 in and 0.1 up.
        gActiveCAD.SetColor(LAYER_PATTERN, colUSSFront)
        AddLineBP(CFUpperMid, CfTop)
        AddLineBP(P2, P3)

        ' if notch exists, select Notch point
        ' Line from CfTop to top of notch
        Locate(CfTop, P0, 0.25, P0)
        P0.Y = P0.Y - 0.1
        ' Arc from top of notch to bottom of notch.
        AddArcBP(CfTop, P0, P2)

        ' cf Strap contour ( top of Notch).
        Locate(FSSTop, P1, 0.25, P1)
        P1.Y = P1.Y - 0.1
        AddArcBP(FSSTop, P1, P3)

        Locate(UFSSMid, CFUpperMid, 0.25, P4)
        P4.Y = P4.Y + 0.1
        AddArcBP(UFSSMid, P4, CFUpperMid)

        CircleMarking(CFUpperMid)
        FilledCircleMarking(UFSSMid)
        AddLineBP(UFSSMid, FSSTop)


        ' *** align pattern on waistline and amount of overlap
        dpP0.X = UFSSMid.X + 1
        dpP0.Y = UFSSMid.Y + 1

        dpP1.X = UFSSMid.X + 3
        dpP1.Y = UFSSMid.Y + 1

        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = UFSSMid.Y + 1

        gsPieceName = "Upper Cup"
        DrawText(dpP0, LAYER_UFRONT)


        dpP0.X = UFSSMid.X + 3
        dpP0.Y = UFSSMid.Y + 3

        gsPieceName = "Upper Cup" & " Underlay"
        DrawText(dpP0, LAYER_UMASTECTOMY)

        ' *** align piece on waistline and amount of overlap
        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

    End Sub
    ''' <summary>
    ''' Draws the lower cup on LAYER_USFRONT for the horizontal-seam cup: the bust seam from LFSSMid
    ''' to the turned CFLowerMid, the wire arc through WaistLeft, markings and label, then levels
    ''' the piece with AlignPieces. The band markings follow udtStyle.LowerBraBand, which
    ''' DrawBraCenterPiece sets first.
    ''' </summary>
    Friend Sub DrawBraLowerCupHorizontal()

        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_USFRONT)
        gActiveCAD.SetColor(LAYER_PATTERN, colUSFront)

        Dim Radius As Double

        ' The waist dart angle is measured about the dart point, and CFLowerMid is turned by it to
        ' close the dart. The turn by the negative angle is tried first; if it would land above
        ' the dart point, the positive turn is used instead.
        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)
        If P0.Y > FUDartPoint.Y Then
            LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        ' The cup shape fractions match the upper cup's, but here the leg is the turned distance
        ' to CFLowerMid. Shape 4 marks a circle at the dart point and places the BP label at
        ' MidBustCurve as the upper cup left it.
        Select Case udtStyle.BraCupShape
            Case 0 : Radius = LegLength * 0.5
            Case 1 : Radius = LegLength * 0.375
            Case 2 : Radius = LegLength * 0.25
            Case 3 : Radius = LegLength * 0.125
            Case 4
                Radius = 0
                CircleMarking(FUDartPoint)
                gsPieceName = "BP"
                AddTextBP(MidBustCurve, gsPieceName)
        End Select

        ' *** bust seam
        Locate(FUDartPoint, CFLowerMid, Radius, MidRtBustCurve)
        AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)

        ' *** Waistline Marking
        CircleMarking(CFLowerMid)

        ' The wire edge uses WaistLeft as its middle point, so the arc from LFSSMid to CFLowerMid
        ' passes through the wire's side end.
        AddArcBP(LFSSMid, WaistLeft, CFLowerMid)

        ' With one band length, a single filled rectangle goes at the wire arc's midpoint. With
        ' two, one goes half the left wire length from UFSSMid and another half the right wire
        ' length from CFLowerMid.
        If udtStyle.LowerBraBand = 1 Then ' 1 langth sideseam band
            LocateMidArc(LFSSMid, WaistLeft, CFLowerMid, dpP0)
            FilledRectangleMarking(dpP0)

        ElseIf udtStyle.LowerBraBand = 2 Then ' 2 lenght sideseam bands
            LocatePtArc(UFSSMid, WaistLeft, CFLowerMid, LtWireCurveLength / 2, dpP0)
            FilledRectangleMarking(dpP0)
            LocatePtArc(CFLowerMid, WaistLeft, UFSSMid, RtWireCurveLength / 2, dpP0)
            FilledRectangleMarking(dpP0)
        End If

        ' *** Waistline Marking
        FilledCircleMarking(LFSSMid)
        LocatePtArc(LFSSMid, MidRtBustCurve, CFLowerMid, 2, P1)
        CircleMarking(P1)

        ' *** Dogs markings
        dpP0.X = WaistLeft.X
        ' The DrawDOGS pair runs from the seam's bow point to 0.5 above WaistLeft.
        dpP0.Y = WaistLeft.Y + 0.5
        DrawDOGS(MidRtBustCurve, dpP0)

        ' *** Piece Name
        dpP0.X = FUDartPoint.X - 2
        dpP0.Y = FUDartPoint.Y - 2
        gsPieceName = "Lower Bra Cup"
        DrawText(dpP0, LAYER_USFRONT)

        ' Mastectomy adds two label lines under the piece name here instead of drawing a separate
        ' lower pocket piece.
        If udtStyle.Mastectomy = True Then

            ' *** Piece Name
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2.25
            gsPieceName = "Lower Mastectomy Pocket"
            AddTextBP(dpP0, gsPieceName)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2.375
            gsPieceName = "Cut Four"
            AddTextBP(dpP0, gsPieceName)

        End If

        ' *** align piece on waistline and amount of overlap
        dpP0.X = LFSSMid.X - 0
        dpP0.Y = CFLowerMid.Y
        AlignPieces(LAYER_USFRONT, LFSSMid, CFLowerMid, dpP0, CFLowerMid)

    End Sub
    ''' <summary>
    ''' Two-piece version of the lower cup. It uses the same turned CFLowerMid and bow point, split
    ''' by a line from the bust seam's bow point down to WaistLeft. The side half goes on
    ''' LAYER_USFRONT and the centre half on LAYER_UCBACK. Each half gets its own bow points 0.25
    ''' from the ends and a split seam bowed 0.2 to its own side.
    ''' </summary>
    Friend Sub LowerBraCupHorizontalTwoPc()

        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_USFRONT)
        gActiveCAD.SetColor(LAYER_PATTERN, colUSFront)

        Dim Radius As Double
        Dim MidLowerBustCurve As Point2d

        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)

        If P0.Y > FUDartPoint.Y Then
            LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        Select Case udtStyle.BraCupShape
            Case 0 : Radius = LegLength * 0.5
            Case 1 : Radius = LegLength * 0.375
            Case 2 : Radius = LegLength * 0.25
            Case 3 : Radius = LegLength * 0.125
            Case 4 : Radius = 0
        End Select

        Locate(FUDartPoint, CFLowerMid, Radius, MidLowerBustCurve)

        ' Points 0.25 along each arc from either end give each half its own bow point for the bust
        ' seam and for the wire edge.
        LocatePtArc(LFSSMid, MidLowerBustCurve, CFLowerMid, 0.25, MidLtBustCurve)
        LocatePtArc(CFLowerMid, MidLowerBustCurve, LFSSMid, 0.25, MidRtBustCurve)
        LocatePtArc(LFSSMid, WaistLeft, CFLowerMid, 0.25, LtWireCurve)
        LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, 0.25, RtWireCurve)

        ' *** bust seam
        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_USFRONT)
        gActiveCAD.SetColor(LAYER_PATTERN, colUSFront)
        AddArcBP(LFSSMid, MidLtBustCurve, MidLowerBustCurve)
        AddArcBP(LFSSMid, LtWireCurve, WaistLeft)

        ' draw cup band
        LocateMid(MidLowerBustCurve, WaistLeft, P0)
        P0.X = P0.X + 0.2
        AddArcBP(MidLowerBustCurve, P0, WaistLeft)

        '' Draw Waistline Marking
        CircleMarking(LFSSMid)

        ' *** Dogs markings
        Locate(WaistLeft, MidLowerBustCurve, 0.5, P0)
        ' The DrawDOGS pair lies along the split, 0.5 in from each end. The filled rectangle at
        ' WaistLeft marks the split's wire end on both halves.
        Locate(MidLowerBustCurve, WaistLeft, 0.5, P1)
        DrawDOGS(P0, P1)

        LocatePtArc(LFSSMid, MidLtBustCurve, MidLowerBustCurve, 2, P1)
        CircleMarking(P1)

        ' BP marking
        If udtStyle.BraCupShape = 4 Then
            CircleMarking(MidLowerBustCurve)
            gsPieceName = "BP"
            AddTextBP(MidLowerBustCurve, gsPieceName)
        End If

        FilledRectangleMarking(WaistLeft)

        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_UCBACK)
        gActiveCAD.SetColor(LAYER_PATTERN, colUCBack)
        AddArcBP(CFLowerMid, MidRtBustCurve, MidLowerBustCurve)
        AddArcBP(CFLowerMid, RtWireCurve, WaistLeft)

        ' draw cup band
        LocateMid(MidLowerBustCurve, WaistLeft, P0)
        P0.X = P0.X - 0.2
        AddArcBP(MidLowerBustCurve, P0, WaistLeft)

        ' *** Waistline Marking
        FilledCircleMarking(CFLowerMid)

        ' *** Dogs markings
        Locate(WaistLeft, MidLowerBustCurve, 0.5, P0)
        Locate(MidLowerBustCurve, WaistLeft, 0.5, P1)
        DrawDOGS(P0, P1)

        ' BP marking
        If udtStyle.BraCupShape = 4 Then
            CircleMarking(MidLowerBustCurve)
            gsPieceName = "BP"
            AddTextBP(MidLowerBustCurve, gsPieceName)
        End If
        FilledRectangleMarking(WaistLeft)

        ' *** Piece Name
        dpP0.X = FUDartPoint.X - 3
        dpP0.Y = FUDartPoint.Y - 2
        gsPieceName = "Lower Bra Cup Left Side"
        DrawText(dpP0, LAYER_USFRONT)

        ' *** Piece Name
        dpP0.X = FUDartPoint.X - 1
        dpP0.Y = FUDartPoint.Y - 4
        gsPieceName = "Lower Bra Cup Right Side"
        DrawText(dpP0, LAYER_UCBACK)

        If udtStyle.Mastectomy = True Then

            ' *** Piece Name
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2.25
            gsPieceName = "Lower Mastectomy Pocket"
            AddTextBP(dpP0, gsPieceName)
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 2.375
            gsPieceName = "Cut Four"
            AddTextBP(dpP0, gsPieceName)

        End If

        ' *** align piece on waistline and amount of overlap
        dpP0.X = LFSSMid.X - 0
        dpP0.Y = WaistLeft.Y

        dpP0.X = WaistLeft.X
        dpP0.Y = CFLowerMid.Y
    End Sub
    ''' <summary>
    ''' Upper cup for a diagonal-seam cup. It turns CfTop, CFUpperMid and CFLowerMid to close the
    ''' darts, as the horizontal cups do. It places LtDiagBottom a third of the way along the wire
    ''' arc and carries it across onto the upper cup as RtDiagBottom. The seam then runs from there
    ''' to LtDiagTop, a third along the top edge from the side. The seam is bowed until it is longer
    ''' than the lower cup's estimate, and UpperBustSeamLength is left for DrawBraLowerCupDiagonal,
    ''' which must run afterwards.
    ''' </summary>
    Friend Sub DrawBraUpperCupDiagonal()

        gdNecklineElastic = 0
        gdFLTopBand = 0
        LegLength = LINELENGTH(FUDartPoint, CfTop)
        LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)
        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)
        If P0.Y > FUDartPoint.Y Then
            LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        Dim Radius As Double
        Dim Int2, TopCurvePt As Point2d

        ' LtDiagBottom sits a third of the wire arc's length from CFLowerMid. The two 0.25 points
        ' are bow points near either end of that arc.
        LegLength = LENGTHOFARC(CFLowerMid, WaistLeft, LFSSMid)
        LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, LegLength / 3, LtDiagBottom)
        LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, 0.25, MidRtDiagBottom)
        LocatePtArc(LFSSMid, WaistLeft, CFLowerMid, 0.25, MidLtDiagBottom)
        ' SSDartAngle, the split between UFSSMid and LFSSMid at the dart point, is stored for
        ' GetLowerBustlineSeamLength and DrawBraLowerCupDiagonal.
        SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)
        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y
        ' LtDiagBottom is turned first by the angle between CFLowerMid and the horizontal through
        ' the dart point, then by the angle between that horizontal and CFUpperMid. This carries
        ' it to RtDiagBottom at the same distance from the dart point.
        HorizontalDartAngle = CalcAngle(FUDartPoint, CFLowerMid, dpP0)
        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        LinePt(FUDartPoint, LtDiagBottom, LegLength, HorizontalDartAngle, P0)
        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y
        HorizontalDartAngle = CalcAngle(FUDartPoint, dpP0, CFUpperMid)
        LegLength = LINELENGTH(FUDartPoint, P0)
        LinePt(FUDartPoint, P0, LegLength, HorizontalDartAngle, RtDiagBottom)

        ' *** Draw upper bra cup
        gActiveCAD.SetLayer(LAYER_PATTERN, 0)
        gActiveCAD.SetColor(LAYER_PATTERN, colUFront)

        ' The cup shape fraction is taken of the leg to RtDiagBottom, the seam's lower end.
        LegLength = LINELENGTH(FUDartPoint, RtDiagBottom)

        Select Case udtStyle.BraCupShape
            Case 0 : Radius = LegLength * 0.5
            Case 1 : Radius = LegLength * 0.375
            Case 2 : Radius = LegLength * 0.25
            Case 3 : Radius = LegLength * 0.125
            Case 4 : Radius = 0
        End Select

        CfTop.X = CFUpperMid.X
        Locate(CFUpperMid, CfTop, udtSetting.BraCfHeight, CfTop)
        AddLineBP(CFUpperMid, CfTop)
        Int2.X = ShoulderLeft.X + udtSetting.FStrapOffset
        Int2.Y = ShoulderLeft.Y
        FindInt(UFSSMid, CFUpperMid, FUDartPoint, Int2, Int1)
        Locate(Int1, FUDartPoint, -udtSetting.BraHeight, Int2)

        ' *** Draw Necklines and cf Neckline Piece(Notch)
        Select Case udtStyle.UCupStyle

            ' With elastic, the CF arc is drawn as in DrawBraUpperCup, but the side arc runs only
            ' from LtDiagTop, a third of its length from FSSTop, to the strap point. The part
            ' below LtDiagTop belongs to the lower cup, which draws LtDiagTop to FSSTop as a line.
            Case 1 ' Elastic        
                Locate(CfTop, Int2, 0.25, P0)
                P0.Y = P0.Y - 0.05
                AddArcBP(CfTop, P0, Int2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, Int2)

                Locate(Int2, FSSTop, 0.25, TopCurvePt)
                TopCurvePt.Y = TopCurvePt.Y - 0.05

                LegLength = LENGTHOFARC(FSSTop, TopCurvePt, Int2)
                LocatePtArc(FSSTop, TopCurvePt, Int2, LegLength / 3, LtDiagTop)
                AddArcBP(LtDiagTop, TopCurvePt, Int2)
                gdFLTopBand = LENGTHOFARC(LtDiagTop, TopCurvePt, Int2)

            Case 2 ' Elastic with Notch

                ' if notch exists, select Notch point
                ' Draw the upper Cup Neckline piece
                dStrapWidthAdj = udtSetting.StrapWidth + (udtSetting.StrapWidth * udtSetting.BraStretchReduction0)
                ' The notch is built as in DrawBraUpperCup, with TopCurvePt in P0's place. The
                ' side arc again starts at LtDiagTop, a third along, with its bow point 0.25
                ' further on.
                Locate(Int2, FUDartPoint, dStrapWidthAdj / 2, TopCurvePt)
                LinePt(Int2, TopCurvePt, dStrapWidthAdj / 2, gdRAngle, TopCurvePt)

                Locate(TopCurvePt, Int2, dStrapWidthAdj, P1)
                Locate(TopCurvePt, P1, udtSetting.StrapWidth * 2, P2)
                Locate(P1, TopCurvePt, udtSetting.StrapWidth * 2, P3)
                LinePt(TopCurvePt, P2, udtSetting.StrapWidth * 2, -gdRAngle, P2)
                LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)
                P3.Y = P3.Y + 0.2
                AddLineBP(P2, P3)

                ' if notch exists, select Notch point
                ' Line from CfTop to top of notch
                Locate(CfTop, TopCurvePt, 0.25, P0)
                P0.Y = P0.Y - 0.1

                ' Arc from top of notch to bottom of notch.
                AddArcBP(CfTop, P0, P2)
                gdNecklineElastic = LENGTHOFARC(CfTop, P0, P2)

                ' Strap contour ( top of Notch).
                Locate(FSSTop, P1, 0.25, P1)
                P1.Y = P1.Y - 0.1
                LegLength = LENGTHOFARC(FSSTop, P1, P3)
                LocatePtArc(FSSTop, P1, P3, LegLength / 3, LtDiagTop)
                LocatePtArc(FSSTop, P1, P3, (LegLength / 3) + 0.25, MidLtDiagTop)
                AddArcBP(LtDiagTop, MidLtDiagTop, P3)
                gdFLTopBand = LENGTHOFARC(LtDiagTop, MidLtDiagTop, P3)

            ' Without elastic, LtDiagTop lies a third along the single neckline arc, measured from
            ' FSSTop, and this cup's arc stops there.
            Case 3 ' Not with No Elastic

                LegLength = LENGTHOFARC(CfTop, Int2, FSSTop)
                LocatePtArc(FSSTop, Int2, CfTop, LegLength / 3, LtDiagTop)
                Locate(Int2, FSSTop, 0.25, TopCurvePt)
                AddArcBP(CfTop, Int2, LtDiagTop)
                gdNecklineElastic = LENGTHOFARC(CfTop, Int2, LtDiagTop)
        End Select

        ' *** Bust seam 
        RectangleMarking(LtDiagTop)
        ' The upper cup's centre edge runs from CFUpperMid to RtDiagBottom, bowed 0.25 in and 0.05
        ' right. With two band lengths, the point half of RtWireCurveLength along it is marked.
        Locate(CFUpperMid, RtDiagBottom, 0.25, P0)
        P0.X = P0.X + 0.05
        AddArcBP(CFUpperMid, P0, RtDiagBottom)

        If udtStyle.LowerBraBand = 2 Then ' 2 lenght sideseam bands
            LocatePtArc(CFUpperMid, P0, RtDiagBottom, RtWireCurveLength / 2, dpP0)
            FilledRectangleMarking(dpP0)
        End If


        ' The seam's bow point starts the cup-shape radius from the dart point toward
        ' RtDiagBottom. Its length is rounded to 0.1 before it is compared.
        Locate(FUDartPoint, RtDiagBottom, Radius, MidBustCurve)

        UpperBustSeamLength = Round(LENGTHOFARC(RtDiagBottom, MidBustCurve, LtDiagTop), 1)
        Dim SavedDiagBottom As Point2d = LtDiagBottom
        LowerBustSeamLength = GetLowerBustlineSeamLength()
        ' The estimate rotates LtDiagBottom; the lower cup applies that rotation itself.
        LtDiagBottom = SavedDiagBottom

        ' While the upper seam is not longer than the lower estimate, the bow point drops 0.1 at a
        ' time. For example, an upper 5.2 against a lower 5.4 steps until the rounded upper length
        ' exceeds 5.4.
        If UpperBustSeamLength < LowerBustSeamLength Then
            Do Until UpperBustSeamLength > LowerBustSeamLength
                MidBustCurve.Y = MidBustCurve.Y - 0.1
                UpperBustSeamLength = Round(LENGTHOFARC(RtDiagBottom, MidBustCurve, LtDiagTop), 1)
            Loop
        End If

        AddArcBP(RtDiagBottom, MidBustCurve, LtDiagTop)

        If udtStyle.BraCupShape = 4 Then
            CircleMarking(MidBustCurve)
            gsPieceName = "BP"
            AddTextBP(MidBustCurve, gsPieceName)
        End If

        CircleMarking(CFUpperMid)

        ' *** Waistline Marking
        LocatePtArc(LtDiagTop, MidBustCurve, RtDiagBottom, 2, P1)
        ' The filled circle 2 along the seam from LtDiagTop and the circle at RtDiagBottom are the
        ' match points. The lower cup draws the same marks on its own seam.
        FilledCircleMarking(P1)
        CircleMarking(RtDiagBottom)

        ' *** Dogs markings
        P0.X = CFUpperMid.X
        ' The DrawDOGS pair runs 1.5 below CFUpperMid and 1.5 below TopCurvePt. In the notch
        ' style, TopCurvePt is the outer end of the strap gap.
        P0.Y = CFUpperMid.Y - 1.5
        P1.X = TopCurvePt.X
        P1.Y = TopCurvePt.Y - 1.5
        DrawDOGS(P0, P1)

        ' *** Piece Name
        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = UFSSMid.Y + 2
        gsPieceName = "Upper Cup"
        DrawText(dpP0, LAYER_UFRONT)

        ' *** align piece on waistline and amount of overlap
        dpP0.X = UFSSMid.X
        dpP0.Y = CFUpperMid.Y

    End Sub
    ''' <summary>
    ''' Lower cup for the diagonal seam, drawn on LAYER_USFRONT. It needs LtDiagTop, LtDiagBottom,
    ''' SSDartAngle and UpperBustSeamLength from DrawBraUpperCupDiagonal. The side edge runs from
    ''' LtDiagTop to FSSTop and down to UFSSMid, and the wire edge runs from UFSSMid to the turned
    ''' LtDiagBottom.
    ''' </summary>
    Friend Sub DrawBraLowerCupDiagonal()

        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_USFRONT)
        gActiveCAD.SetColor(LAYER_PATTERN, colUSFront)

        Dim Radius As Double

        AddLineBP(LtDiagTop, FSSTop)
        RectangleMarking(LtDiagTop)

        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        ' The upper cup put LtDiagBottom back after its estimate, so it is turned once here.
        LinePt(FUDartPoint, LtDiagBottom, LegLength, -SSDartAngle, LtDiagBottom)
        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        ' The lower seam's fractions (three quarters down to one quarter) are larger than the
        ' upper cup's. They are the same ones GetLowerBustlineSeamLength used, so before the loop
        ' the seam equals that estimate.
        Select Case udtStyle.BraCupShape
            Case 0 : Radius = LegLength * 0.75
            Case 1 : Radius = LegLength * 0.625
            Case 2 : Radius = LegLength * 0.375
            Case 3 : Radius = LegLength * 0.25
            Case 4 : Radius = 0
        End Select

        ' The wire edge bows through a point 0.25 from UFSSMid toward LtDiagBottom, shifted 0.08
        ' left.
        Locate(UFSSMid, LtDiagBottom, 0.25, MidLtDiagBottom)
        MidLtDiagBottom.X = MidLtDiagBottom.X - 0.08

        AddArcBP(UFSSMid, MidLtDiagBottom, LtDiagBottom)
        AddLineBP(UFSSMid, FSSTop)

        Locate(FUDartPoint, LtDiagBottom, Radius, MidLtBustCurve)
        LowerBustSeamLength = Round(LENGTHOFARC(LtDiagTop, MidLtBustCurve, LtDiagBottom), 1)

        ' The bow point moves 0.1 right at a time until the rounded lower seam is longer than the
        ' upper. If it already matches or exceeds the upper, nothing moves, so at 0.1 rounding the
        ' drawn lower seam is never shorter than the upper.
        If UpperBustSeamLength > LowerBustSeamLength Then
            Do Until UpperBustSeamLength < LowerBustSeamLength
                MidLtBustCurve.X = MidLtBustCurve.X + 0.1
                LowerBustSeamLength = Round(LENGTHOFARC(LtDiagTop, MidLtBustCurve, LtDiagBottom), 1)
            Loop
        End If

        AddArcBP(LtDiagTop, MidLtBustCurve, LtDiagBottom)

        ' *** Waistline Marking
        LocatePtArc(LtDiagTop, MidLtBustCurve, LtDiagBottom, 2, P1)
        FilledCircleMarking(P1)
        CircleMarking(LtDiagBottom)

        ' With one band length the mark is the full LtWireCurveLength along the wire edge from
        ' UFSSMid; with two it is half of that.
        If udtStyle.LowerBraBand = 1 Then ' 1 langth sideseam band
            LocatePtArc(UFSSMid, MidLtDiagBottom, LtDiagBottom, LtWireCurveLength, dpP0)
            FilledRectangleMarking(dpP0)
        ElseIf udtStyle.LowerBraBand = 2 Then ' 2 lenght sideseam bands
            LocatePtArc(UFSSMid, MidLtDiagBottom, LtDiagBottom, LtWireCurveLength / 2, dpP0)
            FilledRectangleMarking(dpP0)
        End If

        If udtStyle.BraCupShape = 4 Then
            CircleMarking(MidLtBustCurve)
            gsPieceName = "BP"
            AddTextBP(MidLtBustCurve, gsPieceName)
        End If

        ' *** Waistline Marking
        FilledCircleMarking(UFSSMid)

        ' *** Dogs markings
        Locate(MidLtBustCurve, MidLtDiagBottom, 0.5, P0)
        Locate(MidLtDiagBottom, MidLtBustCurve, 0.5, P1)
        DrawDOGS(P0, P1)

        ' *** Piece Name
        dpP0.X = FUDartPoint.X - 4
        dpP0.Y = FUDartPoint.Y + 1
        gsPieceName = "Lower Bra Cup"
        DrawText(dpP0, LAYER_USFRONT)


        ' *** align piece on waistline and amount of overlap
        dpP0.X = LFSSMid.X - 0
        dpP0.Y = CFLowerMid.Y

    End Sub
    ''' <summary>
    ''' Draws the back on LAYER_UBACK with a side band cut at half the left wire length. WaistLeft
    ''' is rebuilt from UFSSMid using LtWireCurveLength and the centre piece's wire drop, so this
    ''' routine relies on DrawBraCenterPiece having set CPCfUpperMid and CPWaistRight. BraBackStyle
    ''' 1 gives a curved top through the strap point, and style 3 gives a straight top.
    ''' </summary>
    Friend Sub DrawBraBackPartialBand()
        gdBLTopBand = 0
        gdBRTopBand = 0
        gdBLBottomBand = 0

        gdBMidBottomBand = 0

        Locate(WaistRight, CFLowerMid, 0.25, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 0.05

        ' WaistRight is turned by CFDartAngle and WaistLeft by -SSDartAngle about the dart point
        ' before the back's own wire end is rebuilt.
        CFDartAngle = CalcAngle(FUDartPoint, CFLowerMid, CFUpperMid)
        SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)

        LegLength = LINELENGTH(FUDartPoint, WaistRight)
        LinePt(FUDartPoint, WaistRight, LegLength, CFDartAngle, WaistRight)

        LegLength = LINELENGTH(FUDartPoint, WaistLeft)

        LinePt(FUDartPoint, WaistLeft, LegLength, -SSDartAngle, WaistLeft)

        Locate(CFUpperMid, WaistRight, 0.25, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1
        Locate(UFSSMid, WaistLeft, 0.25, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1

        If udtSetting.SeamAll < udtSetting.BraBand Then
            dBraBandDiff = udtSetting.BraBand - udtSetting.SeamAll
        End If

        Dim Int1 As Point2d

        ' *** Draw upper Back
        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_UBACK)
        gActiveCAD.SetColor(LAYER_PATTERN, colUBack)

        Dim Diff As Double
        ' Diff is how far the centre piece's wire end sits below its top, and the back wire end
        ' drops by the same amount. For example, a drop of 2 puts WaistLeft 2 below UFSSMid and
        ' LtWireCurveLength to the right, before it is cut back along the arc.
        Diff = CPCfUpperMid.Y - CPWaistRight.Y
        WaistLeft.X = UFSSMid.X + LtWireCurveLength
        WaistLeft.Y = UFSSMid.Y - Diff

        Locate(WaistLeft, UFSSMid, 0.25, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
        ' Only half of LtWireCurveLength is kept along the arc from UFSSMid, which makes this the
        ' partial band.
        LocatePtArc(UFSSMid, MidLtWireCurve, WaistLeft, LtWireCurveLength / 2, WaistLeft)
        Locate(WaistLeft, UFSSMid, 0.25, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1

        ' BStrapOffset is added to the module field itself, so each call to a back band routine
        ' shifts BDartPoint again.
        BDartPoint.X = BDartPoint.X + udtSetting.BStrapOffset

        Select Case udtStyle.BraBackStyle
            Case 1
                AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                AddLineBP(FSSTop, UFSSMid)
                ' The strap point sits StrapWidth above the shifted BDartPoint. The top edge arcs
                ' from it to FSSTop, giving gdBRTopBand, and from CBTop to it; each arc bows 0.25
                ' from its far end with a small dip.
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Locate(FSSTop, dpP0, 0.25, P0)
                P0.Y = P0.Y - 0.05
                AddArcBP(dpP0, P0, FSSTop)
                gdBRTopBand = LENGTHOFARC(dpP0, P0, FSSTop)
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Locate(CBTop, dpP0, 0.25, P0)
                P0.Y = P0.Y - 0.1
                AddArcBP(CBTop, P0, dpP0)

                AddLineBP(CBTop, CBBottom)
                ' Int1 is CBTop turned by -gdRAngle about CBBottom, at the full CB height. It is
                ' the bow point of the bottom arc from CBBottom to WaistLeft, whose length goes to
                ' gdBLBottomBand.
                LegLength = LINELENGTH(CBTop, CBBottom)
                LinePt(CBBottom, CBTop, LegLength, -gdRAngle, Int1)
                AddArcBP(CBBottom, Int1, WaistLeft)
                gdBLBottomBand = LENGTHOFARC(CBBottom, Int1, WaistLeft)

                FilledRectangleMarking(WaistLeft)
                FilledCircleMarking(UFSSMid)


                ' The DrawDOGS pair starts at the CB midpoint and runs 8 along the line turned by
                ' -gdRAngle from CB.
                LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                LinePt(P0, CBTop, LegLength, -gdRAngle, P1)
                Locate(P0, P1, 8, P1)
                DrawDOGS(P0, P1)
            Case 3
                AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                AddLineBP(FSSTop, UFSSMid)
                AddLineBP(FSSTop, CBTop)
                gdBRTopBand = LINELENGTH(FSSTop, CBTop)
                ' The circle mark sits 3 + BWaistDart / 2 along the top from CBTop, the same inset
                ' UnderwireBraBase gives the back dart apex from the back edge. For example, a 0.5
                ' dart gives 3.25.
                LegLength = 3 + (BWaistDart / 2)
                Locate(CBTop, FSSTop, LegLength, P0)
                CircleMarking(P0)

                AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                LinePt(CBBottom, CBTop, LegLength, -gdRAngle, Int1)
                AddArcBP(CBBottom, Int1, WaistLeft)
                gdBLBottomBand = LENGTHOFARC(CBBottom, Int1, WaistLeft)
                FilledRectangleMarking(WaistLeft)
                FilledCircleMarking(UFSSMid)

                LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                LinePt(P0, CBTop, LegLength, -gdRAngle, P1)
                Locate(P0, P1, 8, P1)
                DrawDOGS(P0, P1)
        End Select


        ' *** piece name
        dpP0.X = UFSSMid.X - 2
        dpP0.Y = UFSSMid.Y - 0.5
        gsPieceName = "Bra Back"
        DrawText(dpP0, LAYER_UBACK)

    End Sub
    ''' <summary>
    ''' Draws the back with a full-length band, as in DrawBraBackPartialBand but with WaistLeft kept
    ''' at the whole LtWireCurveLength. Styles 1 and 3 draw one piece on LAYER_UBACK; style 2 moves
    ''' the centre-back part onto LAYER_USBACK. Each style drops a 2 × BraBand band below WaistLeft
    ''' and splits the bottom edge at Int2. The arc from below WaistLeft to Int2 gives
    ''' gdBRBottomBand, and the arc from CBBottom gives gdBLBottomBand. gdBLTopBand is cleared here
    ''' and not set again.
    ''' </summary>
    Friend Sub DrawBraBackFullBand()
        gdBLTopBand = 0
        gdBRTopBand = 0
        gdBLBottomBand = 0
        gdBRBottomBand = 0
        gdBMidBottomBand = 0

        Locate(WaistRight, CFLowerMid, 0.25, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 0.05

        CFDartAngle = CalcAngle(FUDartPoint, CFLowerMid, CFUpperMid)
        SSDartAngle = CalcAngle(FUDartPoint, UFSSMid, LFSSMid)
        LegLength = LINELENGTH(FUDartPoint, WaistRight)
        LinePt(FUDartPoint, WaistRight, LegLength, CFDartAngle, WaistRight)
        LegLength = LINELENGTH(FUDartPoint, WaistLeft)
        LinePt(FUDartPoint, WaistLeft, LegLength, -SSDartAngle, WaistLeft)

        Locate(CFUpperMid, WaistRight, 0.25, MidRtWireCurve)
        MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1
        Locate(UFSSMid, WaistLeft, 0.25, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1

        If udtSetting.SeamAll < udtSetting.BraBand Then
            dBraBandDiff = udtSetting.BraBand - udtSetting.SeamAll
        End If

        Dim Int1, Int2 As Point2d

        ' *** Draw upper Back
        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_UBACK)
        gActiveCAD.SetColor(LAYER_PATTERN, colUBack)

        Dim Diff As Double
        Diff = CPCfUpperMid.Y - CPWaistRight.Y
        WaistLeft.X = UFSSMid.X + LtWireCurveLength
        WaistLeft.Y = UFSSMid.Y - Diff
        Locate(WaistLeft, UFSSMid, 0.25, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
        LocatePtArc(UFSSMid, MidLtWireCurve, WaistLeft, LtWireCurveLength, WaistLeft)
        Locate(WaistLeft, UFSSMid, 0.25, MidLtWireCurve)
        MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
        BDartPoint.X = BDartPoint.X + udtSetting.BStrapOffset
        Select Case udtStyle.BraBackStyle
            Case 1

                ' Draw Band
                AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - (udtSetting.BraBand * 2)
                AddLineBP(WaistLeft, dpP0)

                AddLineBP(FSSTop, UFSSMid)
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Locate(FSSTop, dpP0, 0.25, P0)
                P0.Y = P0.Y - 0.1
                AddArcBP(dpP0, P0, FSSTop)
                gdBRTopBand = LENGTHOFARC(dpP0, P0, FSSTop)
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Locate(CBTop, dpP0, 0.25, P0)
                P0.Y = P0.Y - 0.1
                AddArcBP(CBTop, P0, dpP0)
                AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                LinePt(CBBottom, CBTop, LegLength, -gdRAngle, Int1)

                ' P1 lies halfway along the wire arc from WaistLeft, and P2 lies 2 × BraBand short
                ' of it. Int2 is set 2 × BraBand from P1 at -gdRAngle and then moved 2 left and
                ' 0.25 down.
                LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2, P1)
                LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, (LtWireCurveLength / 2) - (udtSetting.BraBand * 2), P2)
                LinePt(P1, P2, udtSetting.BraBand * 2, -gdRAngle, Int2) ' WaistLeft

                Int2.X = Int2.X - 2
                Int2.Y = Int2.Y - 0.25
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - (udtSetting.BraBand * 2)
                dpP1.X = WaistLeft.X - 0.25
                dpP1.Y = WaistLeft.Y - (udtSetting.BraBand * 2)

                ' The side bottom arc bows through a point 0.25 left of the foot of the WaistLeft
                ' drop. The centre-back arc bows through Int1, so both bottom arcs meet at Int2.
                AddArcBP(dpP0, dpP1, Int2)
                gdBRBottomBand = LENGTHOFARC(dpP0, dpP1, Int2)
                AddArcBP(CBBottom, Int1, Int2)
                gdBLBottomBand = LENGTHOFARC(CBBottom, Int1, Int2)

                FilledRectangleMarking(WaistLeft)
                FilledCircleMarking(UFSSMid)


                LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                LinePt(P0, CBTop, LegLength, -gdRAngle, P1)
                Locate(P0, P1, 8, P1)
                DrawDOGS(P0, P1)

            Case 2
                ' Draw Band
                AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - (udtSetting.BraBand * 2)
                AddLineBP(WaistLeft, dpP0)
                AddLineBP(FSSTop, UFSSMid)
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Locate(FSSTop, dpP0, 0.25, P0)
                P0.Y = P0.Y - 0.1
                AddArcBP(dpP0, P0, FSSTop)
                gdBRTopBand = LENGTHOFARC(dpP0, P0, FSSTop)
                ' From here style 2 draws on LAYER_USBACK, so the centre-back top arc, the CB line
                ' and the bottom arcs belong to that piece. Unlike styles 1 and 3, Int2 is not
                ' shifted.
                LegLength = LENGTHOFARC(FSSTop, P0, dpP0)
                LocatePtArc(FSSTop, P0, dpP0, LegLength / 4, P1)
                gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_USBACK)
                gActiveCAD.SetColor(LAYER_PATTERN, colUSBack)
                dpP0.X = BDartPoint.X
                dpP0.Y = BDartPoint.Y + udtSetting.StrapWidth
                Locate(CBTop, dpP0, 0.25, P0)
                P0.Y = P0.Y - 0.1
                AddArcBP(CBTop, P0, dpP0)
                AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                LinePt(CBBottom, CBTop, LegLength, -gdRAngle, Int1)

                LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2, P1)
                LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, (LtWireCurveLength / 2) - (udtSetting.BraBand * 2), P2)
                LinePt(P1, P2, udtSetting.BraBand * 2, -gdRAngle, Int2) ' WaistLeft

                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - (udtSetting.BraBand * 2)
                dpP1.X = WaistLeft.X - 0.25
                dpP1.Y = WaistLeft.Y - (udtSetting.BraBand * 2)

                AddArcBP(dpP0, dpP1, Int2)
                gdBRBottomBand = LENGTHOFARC(dpP0, dpP1, Int2)
                AddArcBP(CBBottom, Int1, Int2)
                gdBLBottomBand = LENGTHOFARC(CBBottom, Int1, Int2)
                FilledRectangleMarking(WaistLeft)
                FilledCircleMarking(UFSSMid)

            Case 3
                'Draw Band
                AddArcBP(WaistLeft, MidLtWireCurve, UFSSMid)
                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - (udtSetting.BraBand * 2)
                AddLineBP(WaistLeft, dpP0)

                AddLineBP(FSSTop, UFSSMid)
                AddLineBP(FSSTop, CBTop)
                gdBRTopBand = LINELENGTH(FSSTop, CBTop)
                LegLength = 3 + (BWaistDart / 2)
                Locate(CBTop, FSSTop, LegLength, P0)
                CircleMarking(P0)

                AddLineBP(CBTop, CBBottom)
                LegLength = LINELENGTH(CBTop, CBBottom)
                LinePt(CBBottom, CBTop, LegLength, -gdRAngle, Int1)

                LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, LtWireCurveLength / 2, P1)
                LocatePtArc(WaistLeft, MidLtWireCurve, UFSSMid, (LtWireCurveLength / 2) - (udtSetting.BraBand * 2), P2)
                LinePt(P1, P2, udtSetting.BraBand * 2, -gdRAngle, Int2) ' WaistLeft
                Int2.X = Int2.X - 2
                Int2.Y = Int2.Y - 0.25

                dpP0.X = WaistLeft.X
                dpP0.Y = WaistLeft.Y - (udtSetting.BraBand * 2)
                dpP1.X = WaistLeft.X - 0.25
                dpP1.Y = WaistLeft.Y - (udtSetting.BraBand * 2)

                AddArcBP(dpP0, dpP1, Int2)
                gdBRBottomBand = LENGTHOFARC(dpP0, dpP1, Int2)
                AddArcBP(CBBottom, Int1, Int2)
                gdBLBottomBand = LENGTHOFARC(CBBottom, Int1, Int2)
                FilledRectangleMarking(WaistLeft)
                FilledCircleMarking(UFSSMid)
                LocateMid(CBTop, CBBottom, P0)
                LegLength = LINELENGTH(CBTop, P0)
                LinePt(P0, CBTop, LegLength, -gdRAngle, P1)
                Locate(P0, P1, 8, P1)
                DrawDOGS(P0, P1)
        End Select


        ' *** piece name
        dpP0.X = UFSSMid.X - 2
        dpP0.Y = UFSSMid.Y - 0.5
        gsPieceName = "Bra Back"
        DrawText(dpP0, LAYER_UBACK)
    End Sub
    ''' <summary>
    ''' Draws a shape-selection template rather than a garment. It repeats the base point setup,
    ''' then draws every cup-shape bust seam at once on the upper and lower cup (fractions from one
    ''' half to one eighth, plus an arc through the dart point), with guide lines for comparing
    ''' them. Unlike UnderwireBraBase, CBBottom ignores BraBand, FSSTop is not raised by
    ''' BraUnderarmHeight, and the darts are closed by plain negative turns.
    ''' </summary>
    Friend Sub ShapeTemplate()
        Try

            Dim Radius, CurveAdj As Double

            gActiveCAD.SetLayer(LAYER_PATTERN, 0)
            gActiveCAD.SetColor(LAYER_PATTERN, colUFront)
            BraBustCupAdjustment(BustAdj)

            ' find center front dart point
            GetFrontBraDartPoint(FUDartPoint)

            ' get chest
            GetChest(FChest, BChest)
            ' GetBraChest runs after GetChest on the same fields, so its chest values are the ones
            ' used.
            GetBraChest(FChest, BChest)

            ' get waist
            GetWaist(FWaist, BWaist)

            ' get necklines and shoulder points
            CalcNeckline(Cb)
            CalcNeckShoulderPoints(BustAdj)

            Depth = (udtMeas.Cb / 2)
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            FUDartPoint.X = FUDartPoint.X + (udtSetting.BraCfWidth / 2)
            BWaistDart = BraBackDartWidth()

            LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            ' find center front dart point
            CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            nBodyWidth = -(ArmDepth.X - BChest)

            Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2
            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2
            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y
            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -nBodyWidth
            CBTop.Y = FUDartPoint.Y + 0.5
            CBBottom.X = -nBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 0.5)
            'Center the dart at the side seam
            BDartPoint.X = -(nBodyWidth - 3 - BWaistDart / 2)
            BDartPoint.Y = FUDartPoint.Y + 1
            BWaistRight.X = -(nBodyWidth - 3 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(nBodyWidth - 3)
            BWaistLeft.Y = 0

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 0.25, BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 0.25, BWaistLeft)
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            Locate(SSTop, dpP1, udtSetting.BraCbHeight + 0.5, SSBottom)

            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5
            FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            FSSBottom.X = FSSBottom.X + 0.375

            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Locate(WaistLeft, FSSBottom, 0.25, MidLtWireCurve)
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Locate(WaistRight, CFBottom, 0.25, MidRtWireCurve)
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight

            ' Unlike the base draft, only a drafted curve at least 0.25 too long is corrected,
            ' spread over six instead of four. A short curve leaves the side-seam mids at FSSMid.
            If CurveLength4 - udtMeas.BustCurve < 0.25 Then
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf CurveLength4 - udtMeas.BustCurve >= 0.25 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6
                Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)
                LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If
            ' Both dart angles are measured only after the length check and are then closed. CfTop
            ' and CFUpperMid turn by -ShoulderDartAngle, and CFLowerMid turns by -WaistDartAngle
            ' without the direction test the cup routines apply.
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)
            LegLength = LINELENGTH(FUDartPoint, CfTop)
            LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)
            LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
            LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
            LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
            LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)

            ' Completed FRONTS

            ' *** Draw upper bra cup
            gActiveCAD.SetLayer(LAYER_PATTERN, 0)
            gActiveCAD.SetColor(LAYER_PATTERN, colUFront)

            ' Each arc's bow point sits its fraction of the upper leg from the dart point. The
            ' last arc bows through the dart point itself, as shape 4 would.
            LegLength = LINELENGTH(CFUpperMid, FUDartPoint)
            Radius = LegLength * 0.5
            Locate(FUDartPoint, CFUpperMid, Radius, P0)
            AddArcBP(CFUpperMid, P0, UFSSMid)
            Radius = LegLength * 0.375
            Locate(FUDartPoint, CFUpperMid, Radius, P0)
            AddArcBP(CFUpperMid, P0, UFSSMid)
            Radius = LegLength * 0.25
            Locate(FUDartPoint, CFUpperMid, Radius, P0)
            AddArcBP(CFUpperMid, P0, UFSSMid)
            Radius = LegLength * 0.125
            Locate(FUDartPoint, CFUpperMid, Radius, P0)
            AddArcBP(CFUpperMid, P0, UFSSMid)
            AddArcBP(CFUpperMid, FUDartPoint, UFSSMid)
            AddLineBP(CFUpperMid, CfTop)
            AddLineBP(CfTop, ShoulderLeft)
            AddLineBP(ShoulderLeft, FSSTop)
            AddLineBP(UFSSMid, FSSTop)
            AddLineBP(CFUpperMid, FUDartPoint)
            AddLineBP(FUDartPoint, FSSMid)


            ' *** Piece Name
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y + 1
            gsPieceName = "Upper Cup"
            DrawText(dpP0, LAYER_UFRONT)

            ' draw lower bra cup

            gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_USFRONT)
            gActiveCAD.SetColor(LAYER_PATTERN, colUSFront)
            ' The lower arcs reuse LegLength measured to CFUpperMid, then add the wire arc through
            ' WaistLeft and the guide lines. The lower cup is moved 3 down so it clears the upper
            ' one.
            Radius = LegLength * 0.5
            Locate(FUDartPoint, CFLowerMid, Radius, MidRtBustCurve)
            AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
            Radius = LegLength * 0.375
            Locate(FUDartPoint, CFLowerMid, Radius, MidRtBustCurve)
            AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
            Radius = LegLength * 0.25
            Locate(FUDartPoint, CFLowerMid, Radius, MidRtBustCurve)
            AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
            Radius = LegLength * 0.125
            Locate(FUDartPoint, CFLowerMid, Radius, MidRtBustCurve)
            AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
            AddArcBP(LFSSMid, FUDartPoint, CFLowerMid)
            AddArcBP(LFSSMid, WaistLeft, CFLowerMid)
            AddLineBP(FUDartPoint, FSSMid)
            AddLineBP(CFLowerMid, FUDartPoint)

            ' *** separate the pieces
            dpP0.X = 0 : dpP0.Y = -3
            SeparatePieces(LAYER_USFRONT, dpP0)

            ' *** Piece Name
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 4
            gsPieceName = "Lower Cup"
            DrawText(dpP0, LAYER_USFRONT)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Estimates the diagonal lower bust seam length, rounded to 0.1, by repeating the lower cup's
    ''' first steps. It turns LtDiagBottom by -SSDartAngle, takes the shape fraction of the leg, and
    ''' measures the arc from LtDiagTop through that bow point. It changes LtDiagBottom, LegLength,
    ''' BustSeamAdj and MidLtBustCurve along the way.
    ''' </summary>
    Friend Function GetLowerBustlineSeamLength() As Double

        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        LinePt(FUDartPoint, LtDiagBottom, LegLength, -SSDartAngle, LtDiagBottom)
        LegLength = LINELENGTH(FUDartPoint, LtDiagBottom)
        Select Case udtStyle.BraCupShape
            Case 0 : BustSeamAdj = LegLength * 0.75
            Case 1 : BustSeamAdj = LegLength * 0.625
            Case 2 : BustSeamAdj = LegLength * 0.375
            Case 3 : BustSeamAdj = LegLength * 0.25
            Case 4 : BustSeamAdj = 0
        End Select

        Locate(FUDartPoint, LtDiagBottom, BustSeamAdj, MidLtBustCurve)
        Return Round(LENGTHOFARC(LtDiagTop, MidLtBustCurve, LtDiagBottom), 1)

    End Function
    ''' <summary>
    ''' Turns the excess of BraBustCir over UnderBust + 4, rounded to a whole number by CInt (halves
    ''' go to even), into BustAdj. Excess -1, 0, 1 and 2 give -0.375, -0.25, -0.1875 and 0. Any
    ''' other excess gives (excess - 2) × 0.375 / 2; for example, BraBustCir 40 with UnderBust 32
    ''' gives excess 4 and 0.375, and excess -2 gives -0.75.
    ''' </summary>
    Friend Sub BraBustCupAdjustment(ByRef BustAdj As Double)
        Dim CupExcess As Integer = CInt(udtMeas.BraBustCir - (udtMeas.UnderBust + 4))

        Select Case CupExcess
            Case -1
                BustAdj = -0.375
            Case 0
                BustAdj = -0.25
            Case 1
                BustAdj = -0.1875
            Case 2
                BustAdj = 0
            Case Else
                BustAdj = ((CupExcess - 2) * 0.375) / 2
        End Select

    End Sub
    ''' <summary>
    ''' Works out the front waist dart from circumference quarters and returns its legs and angle.
    ''' The waist is the smaller of UnderBust and WaistCir, pulled down to BraBustCir - 6 if it is
    ''' not below the bust. For example, UnderBust 32, WaistCir 30 and BraBustCir 38 give a waist of
    ''' 30, BWaist 7.125 and FWaist 7.875. Along the way it overwrites DartLength, ChestDiff, Depth
    ''' and CbWaist as well as the sizing fields.
    ''' </summary>
    Friend Sub CalcBraWaistDartAngle(ByRef WaistLeft As Point2d, ByRef WaistRight As Point2d, ByRef WaistDartAngle As Double)

        Dim Waist As Double
        Dim SideWaist As Point2d
        If udtMeas.UnderBust < udtMeas.WaistCir Then
            Waist = udtMeas.UnderBust
        Else
            Waist = udtMeas.WaistCir
        End If
        If Waist >= udtMeas.BraBustCir Then
            Waist = udtMeas.BraBustCir - 6
        End If

        ' With the same numbers, BChest is (32 + 4) / 4 = 9, ChestDiff is 9.5 - 9 = 0.5 and FChest
        ' is 10. CbWaist works out to 1 because Depth is Cb / 2.
        Depth = (udtMeas.Cb / 2)
        nBodyWidth = (udtMeas.BraBustCir / 2)
        BChest = (udtMeas.UnderBust + 4) / 4
        ChestDiff = ((udtMeas.BraBustCir / 4) - BChest)
        FChest = (udtMeas.BraBustCir / 4) + ChestDiff
        BWaist = (Waist / 4) - 0.375
        FWaist = (Waist / 4) + 0.375
        Cwd = udtMeas.BraBustPt

        CbWaist = Depth + 1 - (udtMeas.Cb / 2)
        BWaistDart = BraBackDartWidth()
        SideWaist.X = -(nBodyWidth - BWaist - BWaistDart)
        SideWaist.Y = CbWaist - 0.375
        ' WaistRight sits BraBustPt left of centre on y = 0. WaistLeft is found by going FWaist -
        ' Cwd from SideWaist toward WaistRight, then placing it at WaistRight's distance from the
        ' dart point. Both legs are therefore equal before the angle between them is measured.
        WaistRight.X = -Cwd
        WaistRight.Y = 0

        Dim DartPoint As Point2d
        GetFrontDartPoint(DartPoint, dpP0)
        DartLength = LINELENGTH(DartPoint, WaistRight)
        Locate(SideWaist, WaistRight, FWaist - Cwd, P0)
        Locate(DartPoint, P0, DartLength, WaistLeft)
        WaistDartAngle = CalcAngle(DartPoint, WaistRight, WaistLeft)
    End Sub
    ''' <summary>
    ''' Splits the chest into back and front parts. BChest is half of ChestCir minus both bust
    ''' mounds, and ChestDiff is how much a quarter of ChestCir exceeds BChest, never below 0.
    ''' FChest is a quarter plus ChestDiff, raised to at least BustMound + 0.375. For example,
    ''' ChestCir 32 with BustMound 9 gives BChest 7, ChestDiff 1 and FChest 9, which the minimum
    ''' lifts to 9.375. ChestDiff here is a local, so the module field of that name is left alone.
    ''' </summary>
    Friend Sub GetBraChest(ByRef FChest As Double, ByRef BChest As Double)

        BChest = ((udtMeas.ChestCir - (udtMeas.BustMound * 2)) / 2)
        Dim ChestDiff As Double
        ChestDiff = ((udtMeas.ChestCir / 4) - BChest)
        If ChestDiff < 0 Then
            ChestDiff = 0
        End If
        FChest = (udtMeas.ChestCir / 4) + ChestDiff
        If FChest < udtMeas.BustMound + 0.375 Then FChest = udtMeas.BustMound + 0.375
    End Sub
    ''' <summary>
    ''' Builds the side bust dart used by UnderwireBraBase and ShapeTemplate. It fixes the front
    ''' side waist and arm depth, takes the waist dart from CalcBraWaistDartAngle, and finds the
    ''' side dart legs SideTop and SideBottom from the dart point. It then opens them for BustAdj
    ''' and DartOverride and returns their angle. The waist points, side waist and arm depth come
    ''' back through ByRef arguments, while SideTop and SideBottom stay in module fields.
    ''' </summary>
    Friend Sub CalcBraBodiceSideBustDart(ByRef WaistLeft As Point2d, ByRef WaistRight As Point2d, ByRef SideDartAngle As Double, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d)

        Dim FWaist As Double
        Dim DartPoint As Point2d

        BraBustCupAdjustment(BustAdj)
        GetBraChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetFrontDartPoint(DartPoint, dpP0)

        Depth = (udtMeas.Cb / 2)
        ' nBodyWidth is twice the GetBraChest back value, and FArmDepth sits FChest left of centre
        ' at height Depth. For example, BChest 7 gives an nBodyWidth of 14 at this point.
        nBodyWidth = (BChest * 2)

        CbWaist = Depth + 1 - (udtMeas.Cb / 2)
        Cwd = udtMeas.BraBustPt
        BWaistDart = BraBackDartWidth()
        FSideWaist.X = -(nBodyWidth - BWaist - BWaistDart)
        FSideWaist.Y = CbWaist - 0.375
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        ' *** Calculate Waist Dart Angle.
        Dim WaistDartAngle As Double
        ' CalcBraWaistDartAngle keeps its side waist in a local. It overwrites the module
        ' fields nBodyWidth, BChest, FChest, BWaist, FWaist, Cwd and BWaistDart that were set
        ' above.
        CalcBraWaistDartAngle(WaistLeft, WaistRight, WaistDartAngle)

        ' *** intersect line from FSideWaist and CBstWAist with UnderBust Radius for that Dart Size
        dpP1.X = FSideWaist.X + 0.25
        ' FSideWaist is moved FWaist - Cwd along an arc from WaistLeft that bows 0.25 right of the
        ' side waist. FWaist here is this routine's local value from GetWaist.
        dpP1.Y = FSideWaist.Y
        LocatePtArc(WaistLeft, dpP1, FSideWaist, FWaist - Cwd, FSideWaist)

        ' SideTop is where the side line from arm depth to side waist meets a horizontal through
        ' the dart point. SideBottom is that leg turned by half the waist dart. The waist legs and
        ' the side waist are each turned by half the dart, which moves the waist shaping into the
        ' side.
        dpP1.X = DartPoint.X - 1
        dpP1.Y = DartPoint.Y
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(DartPoint, SideTop)
        LinePt(DartPoint, SideTop, DartLength, -(WaistDartAngle / 2), SideBottom)

        LegLength = LINELENGTH(WaistRight, DartPoint)
        LinePt(DartPoint, WaistRight, LegLength, -(WaistDartAngle / 2), WaistRight)
        LegLength = LINELENGTH(WaistLeft, DartPoint)
        LinePt(DartPoint, WaistLeft, LegLength, (WaistDartAngle / 2), WaistLeft)

        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, (WaistDartAngle / 2), FSideWaist)

        ' BustAdj raises SideTop by twice its value and lengthens both legs by half of it. For
        ' example, BustAdj 0.375 lifts SideTop 0.75 and adds 0.1875 to each leg; the arm depth is
        ' raised by the same 0.75 at the end.
        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(DartPoint, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(DartPoint, SideBottom, DartLength + (BustAdj / 2), SideBottom)

        '' *** Dart Override

        If udtSetting.DartOverride <> 0 Then
            ' A nonzero DartOverride is doubled and converted by INCHtoRAD into an angle, which
            ' turns SideTop further about the dart point before SideDartAngle is measured.
            Dim DartOverAngle As Double
            DartOverAngle = INCHtoRAD(DartPoint, FArmDepth, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -DartOverAngle, SideTop)

        End If

        SideDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        FArmDepth.Y = FArmDepth.Y + BustAdj * 2
    End Sub
    ''' <summary>
    ''' Picks the back dart width from BraBustCir - WaistCir in steps one wide. It is 0.25 for up to
    ''' 1 and 0.0625 more for each step, up to 1.1875 above 15; for example, 38 and 30 give 8 and
    ''' 0.6875. A difference of exactly 0 matches no branch and gets 0.125, while a negative
    ''' difference passes the first test and gets 0.25.
    ''' </summary>
    Friend Function BraBackDartWidth() As Double
        Dim DartWidth, Waist As Double
        DartWidth = 0

        Waist = (udtMeas.BraBustCir - udtMeas.WaistCir)


        'the potential range for Waist can be between 0". - greater than 15.00
        If Waist <> 0 And Waist <= 1.0 Then
            DartWidth = 0.25
        ElseIf Waist > 1.0 And Waist <= 2.0 Then
            DartWidth = 0.3125
        ElseIf Waist > 2.0 And Waist <= 3.0 Then
            DartWidth = 0.375
        ElseIf Waist > 3.0 And Waist <= 4.0 Then
            DartWidth = 0.4375
        ElseIf Waist > 4.0 And Waist <= 5.0 Then
            DartWidth = 0.5
        ElseIf Waist > 5.0 And Waist <= 6.0 Then
            DartWidth = 0.5625
        ElseIf Waist > 6.0 And Waist <= 7.0 Then
            DartWidth = 0.625
        ElseIf Waist > 7.0 And Waist <= 8.0 Then
            DartWidth = 0.6875
        ElseIf Waist > 8.0 And Waist <= 9.0 Then
            DartWidth = 0.75
        ElseIf Waist > 9.0 And Waist <= 10.0 Then
            DartWidth = 0.8125
        ElseIf Waist > 10.0 And Waist <= 11.0 Then
            DartWidth = 0.875
        ElseIf Waist > 11.0 And Waist <= 12.0 Then
            DartWidth = 0.9375
        ElseIf Waist > 12.0 And Waist <= 13.0 Then
            DartWidth = 1.0
        ElseIf Waist > 13.0 And Waist <= 14.0 Then
            DartWidth = 1.0625
        ElseIf Waist > 14.0 And Waist <= 15.0 Then
            DartWidth = 1.125
        ElseIf Waist > 15.0 Then
            DartWidth = 1.1875
        End If
        If DartWidth = 0 Then DartWidth = 0.125

        Return DartWidth
    End Function
    ''' <summary>
    ''' Draws one strap as a rectangle 25 long and StrapWidth high, from the origin toward negative
    ''' X, on LAYER_STRAPS. It adds seams when SeamAll is positive and then moves the strap up by
    ''' yOffset. dpP0 is left at (0, yOffset), which UnderwireBraBase then uses as its scale base.
    ''' </summary>
    Friend Sub Straps(ByVal yOffset As Double)

        gActiveCAD.SetLayer(LAYER_PATTERN, LAYER_STRAPS)
        gActiveCAD.SetColor(LAYER_PATTERN, colStraps)

        StrapLength = 25
        StrapWidth = udtSetting.StrapWidth

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = StrapWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 - StrapLength : dpP0.Y = 0
        dpP1.X = 0 - StrapLength : dpP1.Y = StrapWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 - StrapLength : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = StrapWidth
        dpP1.X = 0 - StrapLength : dpP1.Y = StrapWidth
        AddLineBP(dpP0, dpP1)

        ' *** Draw seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(LAYER_STRAPS, colStraps, False)
        End If

        ' move pieces
        dpP0.X = 0 : dpP0.Y = yOffset
        SeparatePieces(LAYER_STRAPS, dpP0)

    End Sub
End Module
