' Drafts sheath dress, cape and related pattern pieces on the CAD surface. Each Friend Sub drafts
' one front or back style: it reads measurements from udtMeas, settings from udtSetting and
' choices from udtStyle, works out key points, then draws the outlines, markings, seam allowances
' and labels on numbered layers, and finally moves the extra pieces apart with SeparatePieces. All
' points live in module-level fields that every routine shares, and results pass between routines
' through globals such as gdFSideseamLength, gdpBShldPt and gdBackXOffset, so the order of calls
' matters: the back routines read the side seam length that some front routines store. Y = 0 is
' the waist line, with chest and neck levels positive and hip and hem levels negative; the front
' centre line is X = 0 and the back centre line is X = -gdBodyWidth. Routines with a Try block
' report errors through GeneralError, while the others let exceptions reach their caller.
Imports System.Math

Friend Module modDecoSheaths
    ''' <summary>
    ''' colLayerColor and iLayerNum (declared below) are output arguments of GetLayer. Each routine
    ''' refreshes them before it draws and passes them on to AddSeams, DrawNecklineFront and the
    ''' skirt helpers, so those calls act on the layer chosen most recently.
    ''' </summary>
    Dim colLayerColor As Color
    ''' <summary>
    ''' The side fin lengths are filled only by GetSkirtFinLength. Routines that call
    ''' GetFinLengthByStyle or GetDressWaistLength leave them holding whatever an earlier routine
    ''' stored.
    ''' </summary>
    Dim SideFrontFinLength As Double = 0.0, SideBackFinLength As Double = 0.0
    ''' <summary>
    ''' Every point field from here down is shared state for the whole module and is never reset
    ''' between routines. A routine that reads a field it did not assign sees the value the previous
    ''' routine left there, and any field a routine changes, such as FrontFinLength in DrawVestee,
    ''' stays changed for the next routine.
    ''' </summary>
    Dim BArmDepth As New modStructures.Point2d
    Dim BNeckPt As New modStructures.Point2d
    Dim FSideHem As New modStructures.Point2d, BSideHem As New modStructures.Point2d
    Dim FSideHip As New modStructures.Point2d, BSideHip As New modStructures.Point2d
    Dim BUDartPoint As New modStructures.Point2d
    Dim FArmDepth As New modStructures.Point2d
    Dim ArmscyeTop As New modStructures.Point2d, ArmscyeBottom As New modStructures.Point2d
    Dim ShoulderLeft As New modStructures.Point2d, ShoulderRight As New modStructures.Point2d
    Dim CfNeckPt As New modStructures.Point2d, CbNeckPt As New modStructures.Point2d
    Dim CfWaistPt As New modStructures.Point2d, NeckPt As New modStructures.Point2d
    Dim ShoulderPt As New modStructures.Point2d, LArmMid As New modStructures.Point2d
    Dim UarmMid As New modStructures.Point2d
    Dim SideDartAngle As Double = 0.0
    Dim SideDartCenter As New modStructures.Point2d, SideDartPt As New modStructures.Point2d
    Dim WaistDartPt As New modStructures.Point2d, WaistDartCenter As New modStructures.Point2d
    Dim SideTop As New modStructures.Point2d, SideBottom As New modStructures.Point2d
    Dim ShoulderLeftDart As New modStructures.Point2d
    Dim ShoulderRightDart As New modStructures.Point2d
    Dim WaistLeftDart As New modStructures.Point2d
    Dim WaistRightDart As New modStructures.Point2d
    Dim BChest As Double = 0.0
    Dim BSideWaist As New modStructures.Point2d
    Dim FCenterHem As New modStructures.Point2d, BCenterHem As New modStructures.Point2d
    Dim CbHem As New modStructures.Point2d, CbWaistPt As New modStructures.Point2d
    Dim dpBackOffset As New modStructures.Point2d, dpP0 As New modStructures.Point2d
    Dim dpP1 As New modStructures.Point2d, dpP2 As New modStructures.Point2d
    ''' <summary>
    ''' Depth is set to two thirds of udtMeas.Cf in almost every routine; for Cf = 15 it is 10.
    ''' Several no-dart routines then reduce it further through CbWaist.
    ''' </summary>
    Dim FChest As Double = 0.0, Depth As Double = 0.0
    Dim FWaist As Double = 0.0, FSideWaist As New modStructures.Point2d
    Dim FUDartPoint As New modStructures.Point2d
    Dim BLDartPoint As New modStructures.Point2d
    Dim LegLength As Double = 0.0
    Dim CfHem As New modStructures.Point2d
    ''' <summary>
    ''' P0 to P2 and their Center, L, R and CenterHem variants are scratch points with a different
    ''' role in each routine: chevron corners in SheathChevronFront, pleat lines in
    ''' SheathKimonoYokeFront, wedge corners in SheathDecoPieWedgeFront, and notches elsewhere.
    ''' </summary>
    Dim P0 As New modStructures.Point2d, P1 As New modStructures.Point2d, P2 As New modStructures.Point2d
    Dim P0Center As New modStructures.Point2d, P1Center As New modStructures.Point2d, P2Center As New modStructures.Point2d
    Dim P3Center As New modStructures.Point2d, P4Center As New modStructures.Point2d, P5Center As New modStructures.Point2d
    Dim P0CenterHem As New modStructures.Point2d, P1CenterHem As New modStructures.Point2d, P2CenterHem As New modStructures.Point2d
    Dim P0L As New modStructures.Point2d, P1L As New modStructures.Point2d, P2L As New modStructures.Point2d
    Dim P3L As New modStructures.Point2d, P4L As New modStructures.Point2d, P5L As New modStructures.Point2d
    Dim P0R As New modStructures.Point2d, P1R As New modStructures.Point2d, P2R As New modStructures.Point2d
    Dim P3R As New modStructures.Point2d, P4R As New modStructures.Point2d, P5R As New modStructures.Point2d
    Dim RFNeckPt As New modStructures.Point2d, RFSideWaist As New modStructures.Point2d
    Dim RFSideHem As New modStructures.Point2d, RFSideHip As New modStructures.Point2d
    ''' <summary>
    ''' CbWaist only serves as an intermediate value when Depth is lowered in the no-dart routines.
    ''' </summary>
    Dim CbWaist As Double = 0.0
    Dim FExtension As Double = 0.0, BExtension As Double = 0.0
    ''' <summary>
    ''' dAngle holds the angle INCHtoRAD returns for udtSetting.HemFlare just before LinePt turns a
    ''' side hem point. Front pieces pass it negated and back pieces pass it as is, because the back
    ''' is drawn mirrored.
    ''' </summary>
    Dim dAngle As Double = 0.0
    Dim FrontFinLength As Double = 0.0, BackFinLength As Double = 0.0
    Dim FHip As Double = 0.0, BHip As Double = 0.0
    ''' <summary>
    ''' BustAdj is filled by BustCupAdjustment. Twice its value is added to the front underarm
    ''' height, and the value itself is passed to the neckline, bust point and armhole drawing.
    ''' </summary>
    Dim BustAdj As Double = 0.0
    Dim BWaist As Double = 0.0
    ''' <summary>
    ''' HemAllowance is assigned only in BelissimaCape, where it copies udtSetting.SeamAll.
    ''' </summary>
    Dim HemAllowance As Double = 0.0
    Dim FLDartPoint As New modStructures.Point2d
    Dim CfYokePt As New modStructures.Point2d, SsYokePt As New modStructures.Point2d
    ''' <summary>
    ''' iLayerNum starts at -1 until the first GetLayer call fills it.
    ''' </summary>
    Dim iLayerNum As Integer = -1

    ''' <summary>
    ''' Drafts the darted flapper front. It fetches the measurements and the dart geometry, raises
    ''' the underarm for the bust, draws the neckline, shoulder, armhole, side seam and darts, and
    ''' then draws the waist-to-hem skirt. Every draw call after the bust adjustment uses the raised
    ''' FArmDepth.
    ''' </summary>
    Friend Sub SheathFlapperFront()
        Try
            'Sheath Flapper Front Selected

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFinLengthByStyle(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' GetFrontSideWaist needs FChest, FWaist and FHip, so it has to come after the three
            ' Get calls above. Moved earlier, it would work from values an earlier routine left in
            ' those fields.
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' CalcSheathSideBustDart fills SideTop, SideBottom, FArmDepth, SideDartCenter and
            ' SideDartPt from FSideWaist, so FArmDepth holds a value for this style only from this
            ' line on.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Two thirds of the udtMeas.Cf measurement; for example Cf = 15 gives Depth = 10. The
            ' label position further down does not use it, but it stays in the module field for
            ' later routines.
            Depth = CDbl(udtMeas.Cf / 3) * 2

            ' The side dart angle comes from the bust point and the two side dart ends. It is
            ' taken before FArmDepth is raised, and the same angle is passed to the neckline and
            ' to CalcUpperFrontDarts.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Lifts the underarm by twice the bust-cup adjustment; BustAdj = 0.25 raises
            ' FArmDepth.Y by 0.5. This has to happen before CalcFrontArmhole so that the armhole
            ' and the side seam both start from the raised point.
            FArmDepth.Y += (BustAdj * 2)

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Upper darts are calculated only for FDarts values 4 through 7. For any other value
            ' ShoulderRight and ShoulderLeft are not recalculated here, and the shoulder and dart
            ' drawing below uses whatever those fields already hold.
            Select Case udtStyle.FDarts
                Case 4 To 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' The upper darts are drawn after the side seam and reuse SideDartCenter and
            ' SideDartPt from the side bust dart calculation, so those two calls have to stay in
            ' this order relative to each other.
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            ' Seam allowances are added only when SeamAll is above zero; a zero setting skips
            ' them. They are added after every outline line is on the current layer, because
            ' AddSeams works on that layer's contents.
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
            ' Label anchor three units toward the side from the centre line, at underarm height.
            ' gsPieceName is a shared global read by the text calls, so it has to be set just
            ' before each DrawStyleText or DrawText call.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            ' The exception is passed to GeneralError with this method's name and is not rethrown,
            ' so the caller carries on after a failed draft with whatever was already drawn.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the flapper back. There is no Try block, so an exception here reaches the caller. The
    ''' back side seam is tied to gdFSideseamLength, which has to hold a front value before this
    ''' runs.
    ''' </summary>
    Friend Sub SheathFlapperBack()
        'Sheath Flapper Back Selected

        giBBodySide = 0 'BACK SIDE
        ' GetLayer is called twice: DrawNecklineBack is given layer 104 and colUBack directly, and
        ' the second GetLayer call below selects layer set 2 again so the shoulder, armhole and
        ' side seam land there.
        GetLayer(iLayerNum, colLayerColor, 2)
        GetFinLengthByStyle(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2
        ' The back is drafted in the same frame as the front, with its centre line at X =
        ' -gdBodyWidth. The underarm sits BChest in from that line: gdBodyWidth 30 and BChest 9
        ' give X = -21.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Draw Back Neckline
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)

        ' NeckPt and ShoulderPt are copied from the globals after DrawNecklineBack has run, so
        ' they pick up the values those globals hold once the back neckline is done.
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' CalcBackArmDepth receives the front side seam length so the back underarm can be matched
        ' to it. The armhole is then built from the resulting BArmDepth, so this call must come
        ' before CalcBackArmhole.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        DrawBackShoulderLine(NeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        ' ShoulderPt is written back to the global after the armhole has been calculated and
        ' drawn, so later readers of gdpBShldPt see the shoulder point as it stands now.
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        ' The separation offset is fetched before the skirt is drawn. Its X is published in
        ' gdBackXOffset, and the same offset is used by SeparatePieces at the end to move the back
        ' layer.
        GetSeparatePiecesBackOffset(dpBackOffset)
        gdBackXOffset = dpBackOffset.X    'Set the Global for Back Seperation
        DrawCollectionsSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, colLayerColor, True)
        ' Label placed half the back chest in from the underarm and 2 below it.
        dpP0.X = BArmDepth.X - (BChest / 2)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, iLayerNum)
        SeparatePieces(iLayerNum, dpBackOffset)
    End Sub

    ''' <summary>
    ''' Drafts the flapper front without darts. Instead of calculating a side bust dart, it places
    ''' the underarm from a chest-level point and a hem-level point, and it stores the side seam
    ''' length for the back routines.
    ''' </summary>
    Friend Sub SheathFlapperNoDartsFront()
        '93 Regency Sheath Left Front Asymmetrical, Flapper (NO DARTS) Selected

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFinLengthByStyle(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            ' CbWaist = Depth + 1 - Cb/2, so the next line leaves Depth = Cb/2 - 0.625 whatever Cf
            ' is. With Cf = 15 and Cb = 16: Depth 10, CbWaist 3, new Depth 10 - 2.625 = 7.375.
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            ' With no dart, an angle of zero is passed to DrawNecklineFront.
            SideDartAngle = 0.0

            ' dpP0 is a point at chest width and Depth height, and dpP1 is a point at hip width
            ' and hem height. Locate is given both points and udtSetting.Armdrop and writes
            ' FArmDepth, which is then lifted 0.5.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5
            ' The side waist is pinned to the waist line Y = 0, keeping the X that
            ' GetFrontSideWaist produced.
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            ' The underarm is published in gdpFArmDepth and the side seam length in
            ' gdFSideseamLength. Both are taken after the 0.5 lift, so the back routines match the
            ' final front underarm.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            ' FRONT 
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The bust point is drawn with a zero adjustment here, while BustAdj still goes to the
            ' neckline and armhole calls.
            DrawBustPt(0)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' gdpFArmDepth is published a second time after the armhole calls, so it reflects
            ' FArmDepth as it stands once the armhole has been calculated and drawn.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            ' Seams go to layer 100 by number rather than to iLayerNum.
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            ' Label placed 2 to the right of the shoulder point and 4 above Depth.
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the no-dart deep V front as three pieces: the upper front on the current layer, a
    ''' side front on layer set 7, and a skirt-front lining on layer set 3. They share the notch P0R
    ''' and the yoke line LYokeDepth below the waist.
    ''' </summary>
    Friend Sub SheathDeepVeeNoDartsFront()
        '(DeepV-Veeback) Deep V-Neck Sheath, Left Front Asymmetrical (NO DARTS) On Fold Selected
        Dim dpFSideHipCenter As New modStructures.Point2d
        ' dpFSideHipCenter gets its X only in the non-thigh branch, because only that branch draws
        ' the curved waist-to-hip arc through it.
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFinLengthByStyle(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0.0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The dart point is moved 1 toward the side before any line uses it, so the
            ' armhole-to-dart line, the yoke notch P0R and all three pieces use the shifted point.
            FUDartPoint.X -= 1
            'Set - CF Neckline
            CfYokePt.X = 0
            ' CfYokePt sits on the centre line LYokeDepth below the waist; every piece's centre
            ' edge starts or ends here.
            CfYokePt.Y = -udtSetting.LYokeDepth

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            ' Locate receives CfYokePt, the shifted dart point and LYokeDepth. The P0R it returns
            ' is marked with a circle on each of the three pieces so they can be matched.
            Locate(CfYokePt, FUDartPoint, udtSetting.LYokeDepth, P0R)
            ' With thigh fit, the yoke, waist, hip and hem side points all take FArmDepth.X, which
            ' gives a straight vertical side. Otherwise they sit at hip width and the side curves
            ' from waist to hip.
            If udtStyle.WaistFit = Fit.THigh Then
                SsYokePt.X = FArmDepth.X
                FSideWaist.X = FArmDepth.X
                FSideHip.X = FArmDepth.X
                FSideHem.X = FArmDepth.X
            Else
                SsYokePt.X = -FHip
                FSideHem.X = SsYokePt.X
                FSideHip.X = -FHip
                dpFSideHipCenter.X = FSideHip.X
            End If

            SsYokePt.Y = -udtSetting.LYokeDepth

            FSideHip.Y = -udtSetting.HipDepth
            ' The arc's middle point is 0.25 above the hip point, so the waist-to-hip side curves
            ' slightly instead of running straight.
            dpFSideHipCenter.Y = FSideHip.Y + 0.25

            FSideHem.Y = FrontFinLength

            DrawBustPt(BustAdj)
            'Add CF
            DrawCF(CfNeckPt, CfYokePt)
            'Stitch onto existing sheath front Neck Line.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Add Arc from ShoulderPt to ArmscyeTop passing through UarmMid
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            'Add Line from ArmscyeTop to FUDartPoint
            AddLineBP(ArmscyeTop, FUDartPoint)
            'Add Line FUDartPoint to CfYokePt
            AddLineBP(FUDartPoint, CfYokePt)
            'Draw CIRCLE
            CircleMarking(P0R)

            ' Diagonal centre seam marks are drawn at the yoke corner with the arguments 45 and
            ' 1.25, only when a seam allowance is set.
            If udtSetting.SeamAll > 0.0 Then DrawDiagonalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 45, 1.25)
            'Sheath Front
            GetLayer(iLayerNum, colLayerColor, 7)
            'Add Arc from ArmscyeBottom to FArmDepth passing through LArmMid
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            ' The side front repeats the edges it shares with the front (armscye to dart point to
            ' P0R) on its own layer, so each layer holds a closed outline for AddSeams.
            AddLineBP(ArmscyeBottom, FUDartPoint)
            AddLineBP(FUDartPoint, P0R)
            AddLineBP(SsYokePt, P0R)
            'Draw CIRCLE
            CircleMarking(P0R)
            'Add Line from FArmDepth to FSideWaist
            AddLineBP(FArmDepth, FSideWaist)
            DrawDiamondMarking(FSideWaist)
            If udtStyle.WaistFit = Fit.THigh Then
                'Add line from FSideWaist to FSideHip
                AddLineBP(FSideWaist, FSideHip)
            Else
                AddArcBP(FSideWaist, dpFSideHipCenter, FSideHip)
            End If

            'Add Square
            FilledRectangleMarking(FSideHip)
            'Sheath Front Lining
            GetLayer(iLayerNum, colLayerColor, 3)
            'Add CF
            DrawCF(CfYokePt, CfHem)
            ' The lining layer runs from the yoke line down to the hem and shares the P0R notch
            ' and the hip square marking with the side front.
            AddLineBP(P0R, CfYokePt)
            AddLineBP(SsYokePt, P0R)
            'Draw CIRCLE
            CircleMarking(P0R)
            AddLineBP(SsYokePt, FSideHem)
            'Add Square
            FilledRectangleMarking(FSideHip)

            'Add Pleat Symbol
            dpP0.X = udtSetting.PleatWidth
            ' The pleat symbol runs PleatWidth to the right of the centre line. gdpCfHem is set to
            ' the pleat's hem corner, so SkirtFrontHemShapes and the hem allowance start from the
            ' pleat edge, not from X = 0.
            dpP0.Y = CfYokePt.Y

            AddLineBP(CfYokePt, dpP0)
            gdpCfHem.X = dpP0.X
            gdpCfHem.Y = CfHem.Y
            AddLineBP(dpP0, gdpCfHem)

            'Add Waist-To-Hem Shapes
            SkirtFrontHemShapes(gdpCfHem, FSideHem)

            'Now draw hemline and finish Center Front CF Hemline
            If udtSetting.SeamAll > 0.0 Then FinishCfHemAllowance(True)

            ' Seams are added by explicit layer number (100 front, 102 side front, 101 skirt).
            ' These numbers must match the ones given to DrawText and SeparatePieces below.
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            dpP0.X = SsYokePt.X + 3
            dpP0.Y = SsYokePt.Y - 2
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 101)

            ' The side front moves 3 toward the side. The skirt moves 2 toward the side and 5
            ' down, so the pieces do not overlap.
            dpP0.X = -3
            dpP0.Y = 0.0
            SeparatePieces(102, dpP0)

            dpP0.X = -2
            dpP0.Y = -5
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the darted deep V front. It follows the no-dart version but keeps the side bust dart
    ''' angle and the upper darts, and takes its lengths from GetSkirtFinLength.
    ''' </summary>
    Friend Sub SheathDeepVeeFront()
        '(DeepV-Veeback) Deep V-Neck Sheath, Left Front Asymmetrical On Fold Selected
        Dim dpFSideHipCenter As New modStructures.Point2d
        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetCfNeckPoint(CfNeckPt)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Depth = CDbl(udtMeas.Cf / 3) * 2

            ' The angle is taken before the underarm is lifted by twice BustAdj on the next step.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y += (BustAdj * 2)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            FUDartPoint.X -= 1
            'Set - CF Neckline
            CfYokePt.X = 0
            CfYokePt.Y = -udtSetting.LYokeDepth

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            Locate(CfYokePt, FUDartPoint, udtSetting.LYokeDepth, P0R)
            ' The upper darts are calculated after the dart point has been shifted by 1 and P0R
            ' located, so they use the shifted dart point. Unlike the flapper front, they are
            ' calculated whatever FDarts holds.
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            If udtStyle.WaistFit = Fit.THigh Then
                SsYokePt.X = FArmDepth.X
                FSideWaist.X = FArmDepth.X
                FSideHip.X = FArmDepth.X
                FSideHem.X = FArmDepth.X
            Else
                SsYokePt.X = -FHip
                FSideHem.X = SsYokePt.X
                FSideHip.X = -FHip
                dpFSideHipCenter.X = FSideHip.X
            End If

            SsYokePt.Y = -udtSetting.LYokeDepth

            FSideHip.Y = -udtSetting.HipDepth
            dpFSideHipCenter.Y = FSideHip.Y + 0.25

            FSideHem.Y = FrontFinLength

            ' The side seam length is measured after the thigh branch may have moved FSideWaist.X
            ' to the underarm, so the stored value follows the chosen fit.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawBustPt(BustAdj)
            'Add CF
            DrawCF(CfNeckPt, CfYokePt)
            'Stitch onto existing sheath front Neck Line.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Add Arc from ShoulderPt to ArmscyeTop passing through UarmMid
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            'Add Line from ArmscyeTop to FUDartPoint
            AddLineBP(ArmscyeTop, FUDartPoint)
            'Add Line FUDartPoint to CfYokePt
            AddLineBP(FUDartPoint, CfYokePt)
            'Draw CIRCLE
            CircleMarking(P0R)

            If udtSetting.SeamAll > 0.0 Then DrawDiagonalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 45, 1.25)
            'Sheath Front
            GetLayer(iLayerNum, colLayerColor, 7)
            'Add Arc from ArmscyeBottom to FArmDepth passing through LArmMid
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            AddLineBP(ArmscyeBottom, FUDartPoint)
            AddLineBP(FUDartPoint, P0R)
            AddLineBP(SsYokePt, P0R)
            'Draw CIRCLE
            CircleMarking(P0R)
            'Add Line from FArmDepth to FSideWaist
            AddLineBP(FArmDepth, FSideWaist)
            DrawDiamondMarking(FSideWaist)
            If udtStyle.WaistFit = Fit.THigh Then
                'Add line from FSideWaist to FSideHip
                AddLineBP(FSideWaist, FSideHip)
            Else
                AddArcBP(FSideWaist, dpFSideHipCenter, FSideHip)
            End If

            'Add Square
            FilledRectangleMarking(FSideHip)

            'Sheath Front Lining
            GetLayer(iLayerNum, colLayerColor, 3)
            'Add CF
            DrawCF(CfYokePt, CfHem)
            AddLineBP(P0R, CfYokePt)
            AddLineBP(SsYokePt, P0R)
            'Draw CIRCLE
            CircleMarking(P0R)
            AddLineBP(SsYokePt, FSideHem)
            'Add Square
            FilledRectangleMarking(FSideHip)

            'Add Pleat Symbol
            dpP0.X = udtSetting.PleatWidth
            dpP0.Y = CfYokePt.Y

            AddLineBP(CfYokePt, dpP0)
            gdpCfHem.X = dpP0.X
            gdpCfHem.Y = CfHem.Y
            AddLineBP(dpP0, gdpCfHem)

            'Add Waist-To-Hem Shapes
            SkirtFrontHemShapes(gdpCfHem, FSideHem)

            'Now draw hemline and finish Center Front CF Hemline
            If udtSetting.SeamAll > 0.0 Then FinishCfHemAllowance(True)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            dpP0.X = SsYokePt.X + 3
            dpP0.Y = SsYokePt.Y - 2
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 101)

            dpP0.X = -3
            dpP0.Y = 0.0
            SeparatePieces(102, dpP0)

            dpP0.X = -2
            dpP0.Y = -5
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the pie-wedge front as four layers: front, upper wedge, lower wedge and skirt front.
    ''' All wedge edges meet at the dart point, and the three wedge corners are spaced evenly up the
    ''' centre line.
    ''' </summary>
    Friend Sub SheathDecoPieWedgeFront()
        ' DECO SHEATH LEFT FRONT ASYMMETRICAL (PIE WEDGE) Selected

        'Sheath Side and Skirt Front
        Dim DartDist As Double = 0.0
        Try
            ' SPECIAL_LENGTH uses the dress waist length and every other value uses the skirt fin
            ' length. The same test picks the separation offsets at the end.
            Select Case udtStyle.ULength
                Case SPECIAL_LENGTH
                    GetDressWaistLength(FrontFinLength, BackFinLength)
                Case Else
                    GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            End Select
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetCfNeckPoint(CfNeckPt)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0.0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' With thigh fit the side waist lines up with the underarm. Otherwise it sits 0.75
            ' inside the hip: FHip 10 gives X = -9.25.
            If udtStyle.WaistFit = Fit.THigh Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If

            FArmDepth.Y += 0.5
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'FRONT 
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The three centre-line wedge corners sit DartDist apart around the dart height. With
            ' FUDartPoint.Y = 5 they are at Y 9, 5 and 1.
            DartDist = 4
            P0R.X = 0
            P0R.Y = FUDartPoint.Y + DartDist
            P1R.X = 0
            P1R.Y = FUDartPoint.Y
            P2R.X = 0
            P2R.Y = FUDartPoint.Y - DartDist

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            'Left-Entered Wedge Panel
            AddLineBP(CfNeckPt, P0R)
            ' Each wedge arc is drawn from a centre-line corner to the dart point, through a point
            ' 0.25 to the left of the centre line at that corner's height, which bows the edge
            ' slightly.
            dpP0.X = -0.25
            dpP0.Y = P0R.Y
            AddArcBP(P0R, dpP0, FUDartPoint)

            ' SsYokePt sits at the underarm's X and the dart point's height, so the line from the
            ' dart point to it is horizontal.
            SsYokePt.X = FArmDepth.X
            SsYokePt.Y = FUDartPoint.Y
            'Add Line from FUDartPoint to SsYokePt
            AddLineBP(FUDartPoint, SsYokePt)

            AddLineBP(FArmDepth, SsYokePt)

            'Second Left-Enter Wedge Hidden Side
            GetLayer(iLayerNum, colLayerColor, 7)
            ' The upper wedge (layer set 7) is bounded by the centre line from P0R to P1R, the
            ' upper arc and the line from P1R to the dart point.
            AddLineBP(P0R, P1R)
            dpP0.X = -0.25
            dpP0.Y = P0R.Y
            AddArcBP(P0R, dpP0, FUDartPoint)
            AddLineBP(P1R, FUDartPoint)

            'Third Left - Center First Hidden Side
            GetLayer(iLayerNum, colLayerColor, 5)
            ' The lower wedge (layer set 5) mirrors the upper one below P1R, with its arc ending
            ' at P2R.
            AddLineBP(P1R, P2R)
            dpP0.X = -0.25
            dpP0.Y = P2R.Y
            AddArcBP(P2R, dpP0, FUDartPoint)
            AddLineBP(P1R, FUDartPoint)

            'Fourth Center Front
            GetLayer(iLayerNum, colLayerColor, 3)
            'Add Alternate Center Front
            DrawAlternateCenterFront(P2R, FrontFinLength, 0.0, 101, colUCFront)

            ' The skirt layer starts at P2R. DrawAlternateCenterFront is given layer 101 and
            ' colUCFront directly, and this arc closes the top of the skirt piece toward the dart
            ' point.
            dpP0.X = -0.25
            dpP0.Y = P2R.Y
            AddArcBP(P2R, dpP0, FUDartPoint)
            'Add Line from FUDartPoint to SsYokePt
            AddLineBP(FUDartPoint, SsYokePt)
            'Add line from SsYokePt to FSideWaist
            AddLineBP(SsYokePt, FSideWaist)
            ' The skirt helper is given FSideWaist and FHip and draws from the waist to the hem on
            ' the current layer.
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(103, colUSSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)

            'Text Down
            dpP0.X = -4
            dpP0.Y = P0R.Y + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = -2
            dpP0.Y = P0R.Y - 1
            gsPieceName = "Upper Wedge"
            DrawText(dpP0, 102)
            dpP0.X = -2
            dpP0.Y = P1R.Y - 1
            gsPieceName = "Lower Wedge"
            DrawText(dpP0, 103)
            dpP0.X = -2
            dpP0.Y = P2R.Y - 4
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 101)

            ' For SPECIAL_LENGTH all four layers move, the front up 6 and the wedges up and to the
            ' right. Otherwise the front stays put and the wedges and skirt step down by 2, 4 and
            ' 6.
            Select Case udtStyle.ULength
                Case SPECIAL_LENGTH
                    dpP0.X = 0
                    dpP0.Y = 6
                    SeparatePieces(100, dpP0)
                    dpP0.X = 4
                    dpP0.Y = 4
                    SeparatePieces(102, dpP0)
                    dpP0.X = 4
                    dpP0.Y = 2
                    SeparatePieces(103, dpP0)
                    dpP0.X = 0
                    dpP0.Y = 0
                    SeparatePieces(101, dpP0)
                Case Else
                    dpP0.X = 4
                    dpP0.Y = -2
                    SeparatePieces(102, dpP0)
                    dpP0.X = 4
                    dpP0.Y = -4
                    SeparatePieces(103, dpP0)
                    dpP0.X = 0
                    dpP0.Y = -6
                    SeparatePieces(101, dpP0)
            End Select
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the chevron-seamed front as six stacked sections. The centre-line points step down
    ''' from the neck and the side points step down from the waist, so each seam slopes across the
    ''' body. Sections 1, 3 and 5 use layers 108 to 110 set directly; the others use GetLayer.
    ''' </summary>
    Friend Sub SheathChevronFront()
        '2 Sheath Left Front Chevron Seams                      16 Sheath Right Front Chevron Seams

        Dim StepVal As Double = 2
        Dim SectVal As Double = 2.5
        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            ' CalcFrontSkirtHemline fills CfHem, FSideHip and FSideHem first. FSideHip is
            ' overwritten a few lines below and FSideHem.X is pinned to the underarm later, so
            ' only the hem height from this call survives for the side.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetCfNeckPoint(CfNeckPt)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += (BustAdj * 2)
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            CfWaistPt.X = CfNeckPt.X
            CfWaistPt.Y = 0
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            ' Side waist and side hem share the underarm's X, so every side point of the chevrons
            ' lies on one vertical line.
            FSideWaist.X = FArmDepth.X
            FSideHem.X = FArmDepth.X
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' With CfNeckPt.Y = 6 the centre points fall at P0Center 4, P1R -1, P1Center -3, P2R
            ' -8 and P2Center -10. The side points fall at P0L 0, P0 -2, P1L -7, P1 -9, P2L -14
            ' and P2 -16.
            P0L.X = FArmDepth.X
            P0L.Y = 0
            P0Center.X = 0
            P0Center.Y = CfNeckPt.Y - StepVal
            P0.X = FArmDepth.X
            P0.Y = P0L.Y - StepVal

            P1R.X = 0
            P1R.Y = P0Center.Y - (StepVal * SectVal)
            P1Center.X = 0
            P1Center.Y = P1R.Y - StepVal
            P2R.X = 0
            P2R.Y = P1Center.Y - (StepVal * SectVal)
            P2Center.X = 0
            P2Center.Y = P2R.Y - StepVal

            P1L.X = FArmDepth.X
            P1L.Y = P0.Y - (StepVal * SectVal)
            P1.X = FArmDepth.X
            P1.Y = P1L.Y - StepVal

            P2L.X = FArmDepth.X
            P2L.Y = P1.Y - (StepVal * SectVal)
            P2.X = FArmDepth.X
            P2.Y = P2L.Y - StepVal

            GetLayer(iLayerNum, colLayerColor, 1)

            'Draw Collections Front Shoulder Line
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw Collections Front Arm hole Line
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'Draw Collections Bust Darts
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            'Section 1
            AddLineBP(FArmDepth, P0L)
            AddLineBP(CfNeckPt, P0L)
            'Draw CF
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            DrawCF(CfNeckPt, P0Center)

            'Draw Line From CfNeckPt.X, CfNeckPt.Y to P0L.X, P0L.Y
            AddLineBP(CfNeckPt, P0L)

            'Draw Line P0Center.X, P0Center.Y to P0.X, P0.Y
            AddLineBP(P0Center, P0)

            'Draw Line P0.X, P0.Y to P0L.X, P0L.Y
            AddLineBP(P0, P0L)

            ' Each centre-line joint gets a seam mark from the section above it and from the
            ' section below it, with the boolean argument flipped between the two.
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfNeckPt, udtSetting.SeamAll, True, 1.5)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P0Center, udtSetting.SeamAll, False, 1.5)
            'Section 2
            GetLayer(iLayerNum, colLayerColor, 7)
            'Draw CF
            DrawCF(P0Center, P1R)

            'Draw Line P0Center.X, P0Center.Y to P0.X, P0.Y
            AddLineBP(P0Center, P0)

            'Draw Line P1R.X, P1R.Y to P1L.X, P1L.Y
            AddLineBP(P1R, P1L)

            'Draw Line P0.X, P0.Y to P1L.X, P1L.Y
            AddLineBP(P0, P1L)

            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P1R, udtSetting.SeamAll, False, 1.5)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P0Center, udtSetting.SeamAll, True, 1.5)
            'Section 3
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            'Draw CF
            DrawCF(P1R, P1Center)

            'Draw Line P1R.X, P1R.Y to P1L.X, P1L.Y
            AddLineBP(P1R, P1L)

            'Draw Line P1Center.X, P1Center.Y to P1.X, P1.Y
            AddLineBP(P1Center, P1)

            'Draw Line P1L.X, P1L.Y to P1.X, P1.Y
            AddLineBP(P1L, P1)

            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P1R, udtSetting.SeamAll, True, 1.5)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P1Center, udtSetting.SeamAll, False, 1.5)
            'Section 4
            GetLayer(iLayerNum, colLayerColor, 5)
            'Draw CF
            DrawCF(P1Center, P2R)

            'Draw Line P1Center.X, P1Center.Y to P1.X, P1.Y
            AddLineBP(P1Center, P1)

            'Draw Line P2R.X, P2R.Y to P2L.X, P2L.Y
            AddLineBP(P2R, P2L)

            'Draw Line P1.X, P1.Y to P2L.X, P2L.Y
            AddLineBP(P1, P2L)

            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P2R, udtSetting.SeamAll, False, 1.5)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P1Center, udtSetting.SeamAll, True, 1.5)
            'Section 5
            gActiveCAD.SetLayer(-1, 110)
            gActiveCAD.SetColor(-1, colLSSFront)
            'Draw CF
            DrawCF(P2R, P2Center)

            'Draw Line P2R.X, P2R.Y to P2L.X, P2L.Y
            AddLineBP(P2R, P2L)

            'Draw Line P2Center.X, P2Center.Y to P2.X, P2.Y
            AddLineBP(P2Center, P2)

            'Draw Line P2L.X, P2L.Y to P2.X, P2.Y
            AddLineBP(P2L, P2)

            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P2R, udtSetting.SeamAll, True, 1.5)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P2Center, udtSetting.SeamAll, False, 1.5)
            'Section 6
            GetLayer(iLayerNum, colLayerColor, 3)
            DrawCF(P2Center, CfHem)

            'Draw Line P2Center.X, P2Center.Y to P2.X, P2.Y
            AddLineBP(P2Center, P2)

            'Draw Line P2.X, P2.Y to FSideHem.X, FSideHem.Y
            AddLineBP(P2, FSideHem)

            ' SkirtFrontHemShapes receives the centre and side hem points after the last section's
            ' lines are drawn.
            SkirtFrontHemShapes(CfHem, FSideHem)

            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P2Center, udtSetting.SeamAll, True, 1.5)
            ' The hem end of the centre line uses HemWidth instead of SeamAll, with the factor 1.
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfHem, udtSetting.HemWidth, False, 1)

            ' The side seam length is measured after FSideWaist.X was moved to the underarm, so it
            ' is the vertical distance from the underarm to the waist.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(103, colUSSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(109, colLSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(110, colLSSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(108, colLFront, True)

            dpP0.X = -4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            'Section 1
            dpP0.X = -2
            dpP0.Y = CfNeckPt.Y - 1.5
            gsPieceName = "Section 1"
            DrawText(dpP0, 108)
            'Section 2
            dpP0.X = -2
            dpP0.Y = P0Center.Y - 2
            gsPieceName = "Section 2"
            DrawText(dpP0, 102)
            'Section 3
            dpP0.X = -2
            dpP0.Y = P1R.Y - 1.5
            gsPieceName = "Section 3"
            DrawText(dpP0, 109)
            'Section 4
            dpP0.X = -2
            dpP0.Y = P1Center.Y - 2
            gsPieceName = "Section 4"
            DrawText(dpP0, 103)
            'Section 5
            dpP0.X = -2
            dpP0.Y = P2R.Y - 1.5
            gsPieceName = "Section 5"
            DrawText(dpP0, 110)
            'Section 6
            dpP0.X = -2
            dpP0.Y = P2L.Y - 1
            gsPieceName = "Section 6"
            DrawText(dpP0, 101)

            ' Each section layer moves 5 further down than the one before, from -5 for section 1
            ' to -30 for section 6.
            dpP0.X = 0
            dpP0.Y = -5
            SeparatePieces(108, dpP0)
            dpP0.X = 0
            dpP0.Y = -10
            SeparatePieces(102, dpP0)
            dpP0.X = 0
            dpP0.Y = -15
            SeparatePieces(109, dpP0)
            dpP0.X = 0
            dpP0.Y = -20
            SeparatePieces(103, dpP0)
            dpP0.X = 0
            dpP0.Y = -25
            SeparatePieces(110, dpP0)
            dpP0.X = 0
            dpP0.Y = -30
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a deep-plunge front bodice that ends LYokeDepth below the waist, with a narrow
    ''' shoulder strap and an underarm fixed 2 above the waist.
    ''' </summary>
    Friend Sub SheathDeepPlungeFront()
        '16 Sheath Right Front  Asymmetrical On Fold

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetChest(FChest, BChest)
            ' gdpFShldPt and gdpFNeckPt are read after these two calls to place the strap.
            CalcNeckline()
            CalcNeckShoulderPoints(0)
            FArmDepth.X = -FChest
            FArmDepth.Y = 2
            CfNeckPt.X = 0
            CfNeckPt.Y = 0
            CfHem.X = 0
            CfHem.Y = -udtSetting.LYokeDepth
            FSideHem.X = FArmDepth.X
            FSideHem.Y = CfHem.Y
            gdpCfHem.X = CfHem.X
            gdpCfHem.Y = CfHem.Y

            ' The strap is 1 wide: NeckPt and ShoulderPt are each 0.5 from the midpoint of the
            ' global neck-to-shoulder line. gdFShLth is set to 1 to match.
            LocateMid(gdpFShldPt, gdpFNeckPt, P0)
            Locate(P0, gdpFNeckPt, 0.5, NeckPt)
            Locate(P0, gdpFShldPt, 0.5, ShoulderPt)
            gdFShLth = 1
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            DrawBustPt(0)

            '*********DARTS ARROW 1 *************
            Locate(NeckPt, ShoulderPt, 0.25, P0)
            LinePt(NeckPt, P0, 0.25, gdRAngle, P0)
            dpP0.X = 0
            dpP0.Y = 0.25
            ' The neck curve runs from the strap to the centre-line origin through (0, 0.25).
            AddArcBP(NeckPt, dpP0, CfNeckPt)

            DrawDiamondMarking(CfNeckPt)
            AddLineBP(CfNeckPt, CfHem)
            AddLineBP(NeckPt, ShoulderPt)
            dpP0.X = ShoulderPt.X + 0.125
            ' The armhole arc passes 1 below the strap and 0.125 to the right of it.
            dpP0.Y = ShoulderPt.Y - 1
            AddArcBP(ShoulderPt, dpP0, FArmDepth)
            AddLineBP(FArmDepth, FSideHem)
            AddLineBP(CfHem, FSideHem)

            ' gdFStWaistLen records the width of the bottom edge from the side to the centre.
            gdFStWaistLen = LINELENGTH(FSideHem, CfHem)
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the deep-plunge back as a mirror of the front, with the centre line at -gdBodyWidth
    ''' and the arc offsets flipped in sign. There is no Try block.
    ''' </summary>
    Friend Sub SheathDeepPlungeBack()
        '15 Sheath Right Front Deep Plunge On Fold

        giBBodySide = 0 'BACK SIDE
        GetLayer(iLayerNum, colLayerColor, 2)
        GetChest(FChest, BChest)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = 2
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = 0.0
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.LYokeDepth
        BSideHem.X = BArmDepth.X
        BSideHem.Y = CbHem.Y

        ' The back strap is built the same way as the front one, 0.5 on each side of the midpoint
        ' of the global back neck-to-shoulder line.
        LocateMid(gdpBShldPt, gdpBNeckPt, P0)
        Locate(P0, gdpBNeckPt, 0.5, NeckPt)
        Locate(P0, gdpBShldPt, 0.5, ShoulderPt)

        dpP0.X = CbNeckPt.X
        dpP0.Y = 0.25
        AddArcBP(NeckPt, dpP0, CbNeckPt)
        DrawDiamondMarking(CbNeckPt)
        DrawBackShoulderLine(NeckPt, ShoulderPt)
        dpP0.X = ShoulderPt.X - 0.125
        dpP0.Y = ShoulderPt.Y - 1
        AddArcBP(ShoulderPt, dpP0, BArmDepth)

        AddLineBP(CbNeckPt, CbHem)
        AddLineBP(BArmDepth, BSideHem)

        AddLineBP(CbHem, BSideHem)
        ' gdBStWaistLen records the width of the back bottom edge.
        gdBStWaistLen = LINELENGTH(BSideHem, CbHem)
        If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.X = BArmDepth.X - (BChest / 2)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, iLayerNum)

        ' The offset is fetched, applied to the layer, then published in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(iLayerNum, dpP0)
        gdBackXOffset = dpP0.X    'Set the Global for Back Seperation

    End Sub

    ''' <summary>
    ''' Drafts the teardrop-insets front on the no-dart pattern: the underarm is placed from the
    ''' chest and hip points, and the side waist follows the waist fit.
    ''' </summary>
    Friend Sub SheathTeardropInsetsFront()
        '(Teardrop) 2 Sheath Right Front With Pleated Inserts               105 Sheath Left Front With Teardrop Inserts On Fold
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0.0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            If udtStyle.WaistFit = Fit.THigh Then
                FSideWaist.X = FArmDepth.X
            Else
                ' Non-thigh fit puts the side waist 0.75 inside the hip; FHip 10 gives X = -9.25.
                FSideWaist.X = -(FHip - 0.75)
            End If

            FArmDepth.Y += 0.5
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            ' FRONT 
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(0)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the teardrop-insets back. It overrides the side waist from GetBackSideWaist with a
    ''' point 0.75 inside the back hip on the waist line, then matches the underarm to the front
    ''' seam.
    ''' </summary>
    Friend Sub SheathTeardropInsetsBack()
        '(Teardrop) 18 Sheath Right Front Fold With Pleated Inserts       104 Sheath Left Front Fold With Teardrop Inserts On Fold

        giBBodySide = 0 'BACK SIDE
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' Example: gdBodyWidth 30 and BHip 10 give BSideWaist.X = -(30 - 9.25) = -20.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0.0

        ' Draw Back Neckline
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        ' CalcBackArmDepth moves the underarm first, and the armhole curve is then calculated
        ' from the moved underarm. Swapping these calls changes which underarm the curve is built
        ' from.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        DrawCollectionsSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.X = BArmDepth.X - (BChest / 2)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, iLayerNum)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(iLayerNum, dpP0)
        gdBackXOffset = dpP0.X    'Set the Global for Back Seperation
    End Sub

    ''' <summary>
    ''' Drafts the camisole front without shoulders: a single arc runs from the centre neck point to
    ''' the underarm, then the side seam and skirt follow. There is no Try block.
    ''' </summary>
    Friend Sub SheathDecoCamisoleFront()
        '(DeepV-Camisole) Deep V-Neck Sheath Cami, Left Front Asymmetrical Camisole Selected
        '49 Regency Sheath Left Front

        GetFinLengthByStyle(FrontFinLength, BackFinLength)
        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' 1. Front Process:
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' This changes the shared udtStyle, so the front neckline stays DeepVN for every routine
        ' run after this one.
        udtStyle.FNeckline = DeepVN
        Depth = CDbl(udtMeas.Cf / 3) * 2

        ' The front chest width is reduced by 0.5 before the underarm is placed.
        FChest = FChest - 0.5

        CfNeckPt.X = 0
        ' The neck point sits FNeckDepth above Depth and the underarm 2 plus Armdrop below the
        ' neck point. Depth 10, FNeckDepth 1 and Armdrop 1 give 11 and 8.
        CfNeckPt.Y = (Depth) + udtSetting.FNeckDepth
        FArmDepth.X = -FChest
        FArmDepth.Y = (CfNeckPt.Y - 2) - udtSetting.Armdrop
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0
        gdpFArmDepth.X = FArmDepth.X
        gdpFArmDepth.Y = FArmDepth.Y
        GetExtensions(FExtension, BExtension)
        ' The centre front is drawn on layer 100 with the front extension from GetExtensions.
        DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
        GetLayer(iLayerNum, colLayerColor, 1)
        DrawBustPt(BustAdj)

        'Draw Arc from CfNeckPt to FArmDepth
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' The neckline arc bends through a point 0.25 to the left of the centre line at neck
        ' height.
        AddArcBP(CfNeckPt, dpP1, FArmDepth)
        DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
        DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
        If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)

        dpP0.X = -4
        dpP0.Y = Depth - 1
        gsPieceName = "Front"
        DrawStyleText(dpP0, 100)
    End Sub

    ''' <summary>
    ''' Drafts the camisole back. The underarm comes from CalcBackArmDepth and the front seam length
    ''' first, because the centre back neck point is derived from the resulting BArmDepth.Y.
    ''' </summary>
    Friend Sub SheathDecoCamisoleBack()
        '(DeepV-Camisole) Deep V-Neck Sheath Cami, Left Front Asymmetrical Camisole Selected
        '34 A-Line Vera Wang Inspired Camisole Back                     35 Regency Sheath Back Camisole Selected

        GetFinLengthByStyle(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2

        ' The back chest width is reduced by 0.5 as well, which matches the front reduction.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' For back neckline 16 the neck point is level with the underarm. Otherwise it sits 3
        ' lower, and the top edge becomes an arc instead of a straight line.
        Select Case udtStyle.BNeckline
            Case 16
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = BArmDepth.Y
            Case Else
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = BArmDepth.Y - 3
        End Select

        GetExtensions(FExtension, BExtension)

        DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)

        ' The top-edge shape must follow the same BNeckline choice as the neck point above.
        Select Case udtStyle.BNeckline
            Case 16
                AddLineBP(CbNeckPt, BArmDepth)
            Case Else
                dpP1.X = CbNeckPt.X + 0.25
                dpP1.Y = CbNeckPt.Y
                AddArcBP(CbNeckPt, dpP1, BArmDepth)
        End Select

        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        DrawCollectionsSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        dpP0.X = CbNeckPt.X + 2
        dpP0.Y = CbNeckPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Drafts a front with a separate yoke. The yoke is drawn on layer set 9 from the unshifted
    ''' shoulder and armhole points; those points are then moved sideways by BodiceGathers for the
    ''' front body, and the yoke edge is drawn again on the front.
    ''' </summary>
    Friend Sub SheathShirredNightDressFront()
        '45 Regency Dbl.Shirred Shoulder Straps Sheath w/ Yoke, Left Front (On Center Fold)

        Dim FrontFold1 As Double = udtSetting.BodiceGathers, FrontFold2 As Double = 3.0, YokeHt As Double = 1.0
        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetCfNeckPoint(CfNeckPt)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            CalcNeckline()
            CalcNeckShoulderPoints(0)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0.0 'regular sheath dress front
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            CfYokePt.X = 0
            CfYokePt.Y = YokeHt
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawYokeFrontNeckline(YokeHt, 0)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The yoke's side point is 3 from the centre line, level with the top of the armscye.
            SsYokePt.X = -FrontFold2
            SsYokePt.Y = ArmscyeTop.Y
            GetLayer(iLayerNum, colLayerColor, 9)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Select Case udtStyle.YokeStyle
                Case CircleYokeShape
                    ' The circle yoke shape uses a straight shoulder-to-yoke edge, with notches a
                    ' quarter of its length in from each end.
                    AddLineBP(ShoulderPt, SsYokePt)
                    LegLength = LINELENGTH(ShoulderPt, SsYokePt)
                    Locate(ShoulderPt, SsYokePt, LegLength / 4, P0L)
                    Locate(SsYokePt, ShoulderPt, LegLength / 4, P0R)
                    CircleMarking(P0R)
                    CircleMarking(P0L)
                    dpP0.X = -0.25
                    dpP0.Y = CfYokePt.Y
                    dpP1.X = -FrontFold2
                    ' With FrontFold2 3 and YokeHt 1, dpP1 is (-3, 4), the corner between the yoke
                    ' side and the centre top.
                    dpP1.Y = FrontFold2 + YokeHt
                    AddLineBP(SsYokePt, dpP1)
                    AddLineBP(dpP1, CfYokePt)
                Case Else    'RECTANGLE_YOKE_SHAPE
                    ' The rectangle yoke shape uses an arc for the shoulder-to-yoke edge. Its
                    ' length is measured along the arc so the notches sit a quarter of the curve
                    ' in from each end.
                    Locate(ShoulderPt, NeckPt, 0.25, P1L)
                    LinePt(ShoulderPt, P1L, 0.25, -gdRAngle, P1L)
                    AddArcBP(ShoulderPt, P1L, SsYokePt)
                    ' LegLength from this block is reused by the second Select below, so this
                    ' measurement has to come first.
                    LegLength = LENGTHOFARC(ShoulderPt, P1L, SsYokePt)
                    LocatePtArc(ShoulderPt, P1L, SsYokePt, LegLength / 4, P0L)
                    LocatePtArc(SsYokePt, P1L, ShoulderPt, LegLength / 4, P0R)
                    CircleMarking(P0R)
                    CircleMarking(P0L)
                    dpP0.X = -0.25
                    dpP0.Y = CfYokePt.Y
                    dpP1.X = -FrontFold2
                    dpP1.Y = FrontFold2 + YokeHt
                    AddLineBP(SsYokePt, dpP1)
                    AddArcBP(CfYokePt, dpP0, dpP1)
            End Select
            ' Sheath Left Front
            GetLayer(iLayerNum, colLayerColor, 1)
            ' The shoulder, the upper armhole points and the underarm all move BodiceGathers
            ' toward the side; BodiceGathers 4 moves each point 4 units. The yoke already drawn
            ' keeps the original positions.
            ShoulderPt.X -= FrontFold1
            ArmscyeTop.X -= FrontFold1
            UarmMid.X -= FrontFold1
            ' The lower armhole is rebuilt from ArmscyeTop and a middle point 0.25 in from the
            ' shifted underarm.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            FArmDepth.X -= FrontFold1
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            DrawCF(CfYokePt, CfHem)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            AddLineBP(FArmDepth, FSideHem)
            ' The yoke edge is drawn again on the front layer. The notches use the LegLength
            ' measured on the unshifted shoulder, so they sit the same distance from each end as
            ' on the yoke piece.
            Select Case udtStyle.YokeStyle
                Case CircleYokeShape
                    AddLineBP(ShoulderPt, SsYokePt)
                    Locate(ShoulderPt, SsYokePt, LegLength / 4, P0L)
                    Locate(SsYokePt, ShoulderPt, LegLength / 4, P0R)
                    CircleMarking(P0R)
                    CircleMarking(P0L)
                    dpP0.X = -0.25
                    dpP0.Y = CfYokePt.Y
                    dpP1.X = -FrontFold2
                    dpP1.Y = FrontFold2 + YokeHt
                    AddLineBP(SsYokePt, dpP1)
                    AddLineBP(dpP1, CfYokePt)
                Case Else    'RECTANGLE_YOKE_SHAPE
                    Locate(ShoulderPt, NeckPt, 0.25, P1L)
                    LinePt(ShoulderPt, P1L, 0.25, -gdRAngle, P1L)
                    ' The arc's middle point is placed 0.25 to the left of the yoke side point at
                    ' its height.
                    P1L.X = SsYokePt.X - 0.25
                    P1L.Y = SsYokePt.Y
                    AddArcBP(ShoulderPt, P1L, SsYokePt)
                    LocatePtArc(ShoulderPt, P1L, SsYokePt, LegLength / 4, P0L)
                    LocatePtArc(SsYokePt, P1L, ShoulderPt, LegLength / 4, P0R)
                    CircleMarking(P0R)
                    CircleMarking(P0L)
                    dpP0.X = -0.25
                    dpP0.Y = CfYokePt.Y
                    dpP1.X = -FrontFold2
                    dpP1.Y = FrontFold2 + YokeHt
                    AddLineBP(SsYokePt, dpP1)
                    AddArcBP(CfYokePt, dpP0, dpP1)
            End Select
            DrawHemline(CfHem, FSideHem)

            ' THE SKIRT FRONT PIECE REMAINS WITH A VERTICAL CF LINE
            If udtSetting.SeamAll > 0.0 Then DrawStraightFrontHemAllowance(False, CfHem, FSideHem)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, True, 1)
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

            dpP0.X = SsYokePt.X - 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = -2
            dpP0.Y = SsYokePt.Y - 1
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)
            ' The yoke layer 131 moves 3 across and 4 up, away from the front.
            dpP0.X = 3
            dpP0.Y = 4
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a cape front and back, both cut at half the hip depth below the waist, with a width
    ''' taken from chest circumference and ease instead of the usual chest lookup.
    ''' </summary>
    Friend Sub BelissimaCape()
        ' BELISSIMA CAPE
        Dim SquareValue As Double = 0.0
        Dim CapeAdjust As Double = 8
        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetHip(FHip, BHip)
            FrontFinLength = -(udtSetting.HipDepth / 2)
            Depth = CDbl(udtMeas.Cf / 3) * 2

            ' Quarter of chest plus ease, plus 0.5, then SquareValue adds a further quarter of
            ' that and 0.5. Chest 36 and ease 4 give FChest 10.5 and SquareValue 13.625.
            FChest = CDbl((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 0.5
            SquareValue = FChest + (FChest / 4) + 0.5

            SideDartAngle = 0.0
            HemAllowance = udtSetting.SeamAll
            FArmDepth.X = -SquareValue
            FArmDepth.Y = Depth

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            ' The front neck extension is built in a chain: a point at -CapeAdjust along the neck
            ' line, two points stepped by CapeAdjust with gdRAngle, P2 replaced by the midpoint of
            ' P0 and P1, and a last point a quarter of CapeAdjust from there as the arc's middle.
            Locate(gdpCfNeckPt, gdpFNeckPt, -CapeAdjust, P0)
            LinePt(P0, gdpCfNeckPt, CapeAdjust, gdRAngle, P1)
            LinePt(P1, P0, CapeAdjust, gdRAngle, P2)
            LocateMid(P0, P1, P2)
            LinePt(P2, P1, CapeAdjust / 4, gdRAngle, dpP0)

            AddLineBP(gdpCfNeckPt, P0)
            AddArcBP(P0, dpP0, P1)
            AddArcBP(gdpFNeckPt, gdpFShldPt, FArmDepth)
            dpP1.X = -(SquareValue + 3)
            dpP1.Y = FrontFinLength
            ' The side hem point starts 3 beyond the square at hem height and is then moved 1
            ' toward the underarm by Locate.
            Locate(dpP1, FArmDepth, 1, FSideHem)
            AddLineBP(FArmDepth, FSideHem)
            ' The hem line runs half the hip measurement from the side hem, turned by -gdRAngle.
            ' The curve back to P1 then passes through a point 0.25 beyond its end.
            Locate(FSideHem, FArmDepth, FHip / 2, P0)
            LinePt(FSideHem, P0, FHip / 2, -gdRAngle, P0)
            Locate(P0, FSideHem, -0.25, P2)
            AddLineBP(FSideHem, P0)
            AddArcBP(P0, P2, P1)
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)

            dpP0.X = -(SquareValue - 2)
            dpP0.Y = Depth
            gsPieceName = "Cape Front"
            DrawStyleText(dpP0, 100)

            ' The back neckline is also given FrontFinLength, so both cape pieces share one
            ' length.
            DrawNecklineBack(FrontFinLength, 104, colUBack)

            GetLayer(iLayerNum, colLayerColor, 2)
            ' The back mirrors the front around the back centre line at -gdBodyWidth, using the
            ' same SquareValue.
            BArmDepth.X = -(gdBodyWidth - SquareValue)
            BArmDepth.Y = Depth

            AddArcBP(gdpBNeckPt, gdpBShldPt, BArmDepth)
            dpP1.X = -(gdBodyWidth - (SquareValue + 3))
            dpP1.Y = FrontFinLength
            Locate(dpP1, BArmDepth, 1, BSideHem)
            AddLineBP(BArmDepth, BSideHem)
            CbHem.X = -gdBodyWidth
            CbHem.Y = FrontFinLength
            Locate(BSideHem, BArmDepth, FHip / 2, P0)
            LinePt(BSideHem, P0, FHip / 2, gdRAngle, P0)
            Locate(P0, BSideHem, -0.25, P2)
            AddLineBP(BSideHem, P0)
            AddArcBP(CbHem, P2, P0)
            If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth
            gsPieceName = "Cape Back"
            DrawText(dpP0, 104)

            GetSeparatePiecesBackOffset(dpP0)

            SeparatePieces(104, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the kimono wrap: a combined bodice with the sleeve and back yoke on layer set 9, then
    ''' a skirt piece widened by three pleat widths with three evenly spaced pleats.
    ''' </summary>
    Friend Sub SheathKimonoYokeFront()
        '106 Kimono Wrap Sheath Left Front Overlap With Back Yoke

        Try

            giFBodySide = 0 'FRONT SIDE
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetCollectionsCfNeckPoint(CfNeckPt)
            ' GetTShirtChest fills both the chest and the hip values.
            GetTShirtChest(FChest, BChest, FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(0)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth
            CfYokePt.X = 0
            ' The yoke line sits FYokeDepth below the underarm height.
            CfYokePt.Y = FArmDepth.Y - udtSetting.FYokeDepth
            SsYokePt.X = FArmDepth.X
            SsYokePt.Y = CfYokePt.Y
            DrawYokeFrontNeckline(CfYokePt.Y, 0)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The sleeve end lies SleeveLength beyond the shoulder along the neck-to-shoulder
            ' direction. A shoulder 5 long and a sleeve of 10 put ArmscyeTop 15 from NeckPt.
            Locate(NeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength, ArmscyeTop)
            ' The sleeve's lower corner is set half the sleeve hem circumference from ArmscyeTop
            ' and then turned by -gdRAngle about it.
            Locate(ArmscyeTop, NeckPt, udtSetting.SleeveHemCir / 2, ArmscyeBottom)
            LinePt(ArmscyeTop, ArmscyeBottom, udtSetting.SleeveHemCir / 2, -gdRAngle, ArmscyeBottom)
            GetLayer(iLayerNum, colLayerColor, 9)
            AddLineBP(NeckPt, ArmscyeTop)
            AddLineBP(ArmscyeTop, ArmscyeBottom)
            AddLineBP(ArmscyeBottom, FArmDepth)

            AddLineBP(CfYokePt, SsYokePt)
            RectangleMarking(SsYokePt)

            'Add Line From FArmDepth to SsYokePt
            AddLineBP(FArmDepth, SsYokePt)
            'Set Kimono Wrap Sheath Front
            GetLayer(iLayerNum, colLayerColor, 1)
            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength
            ' The skirt is widened at the side by three pleat widths; PleatWidth 1.5 adds 4.5. The
            ' side hem follows straight down.
            SsYokePt.X = SsYokePt.X - (udtSetting.PleatWidth * 3)
            FSideHem.X = SsYokePt.X
            FSideHem.Y = CfHem.Y

            LegLength = LINELENGTH(CfYokePt, SsYokePt)
            ' Locate and LocateMid set the pleat centres at a quarter, a half and three quarters
            ' of the yoke width. With the yoke 12 wide: X -3, -6 and -9.
            Locate(CfYokePt, SsYokePt, LegLength * 0.25, P0Center)
            LocateMid(CfYokePt, SsYokePt, P1Center)
            Locate(SsYokePt, CfYokePt, LegLength * 0.25, P2Center)

            P0.X = P0Center.X
            P0.Y = CfHem.Y
            P1.X = P1Center.X
            P1.Y = CfHem.Y
            P2.X = P2Center.X
            P2.Y = CfHem.Y

            DrawPleatCenter(P0Center, P0)
            ' Each pleat's fold lines sit half a pleat width on either side of its centre and run
            ' down to the hem.
            P0R.X = P0Center.X + (udtSetting.PleatWidth / 2)
            P0R.Y = P0Center.Y
            P0L.X = P0Center.X - (udtSetting.PleatWidth / 2)
            P0L.Y = P0Center.Y
            P0CenterHem.X = P0R.X
            P0CenterHem.Y = P0.Y
            DrawMarkings(P0R, P0CenterHem)
            P0CenterHem.X = P0L.X
            DrawMarkings(P0L, P0CenterHem)

            DrawPleatCenter(P1Center, P1)
            P1R.X = P1Center.X + (udtSetting.PleatWidth / 2)
            P1R.Y = P1Center.Y
            P1L.X = P1Center.X - (udtSetting.PleatWidth / 2)
            P1L.Y = P1Center.Y
            P1CenterHem.X = P1R.X
            P1CenterHem.Y = P1.Y
            DrawMarkings(P1R, P1CenterHem)
            P1CenterHem.X = P1L.X
            DrawMarkings(P1L, P1CenterHem)

            DrawPleatCenter(P2Center, P2)
            P2R.X = P2Center.X + (udtSetting.PleatWidth / 2)
            P2R.Y = P2Center.Y
            P2L.X = P2Center.X - (udtSetting.PleatWidth / 2)
            P2L.Y = P2Center.Y
            P2CenterHem.X = P2R.X
            P2CenterHem.Y = P2.Y
            DrawMarkings(P2R, P2CenterHem)
            P2CenterHem.X = P2L.X
            DrawMarkings(P2L, P2CenterHem)
            DrawCF(CfYokePt, CfHem)
            AddLineBP(CfYokePt, SsYokePt)
            RectangleMarking(SsYokePt)
            AddLineBP(SsYokePt, FSideHem)

            DrawHemline(CfHem, FSideHem)

            ' giComponentFlag is 5 only while the yoke centre and hem allowances are drawn, and is
            ' set back to 1 before AddSeams.
            giComponentFlag = 5
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, True, 1)    'This is for center front yoke
            If udtSetting.SeamAll > 0.0 Then DrawStraightFrontHemAllowance(False, CfHem, FSideHem)

            ' This is for skirt hem line
            giComponentFlag = 1

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)
            'Sheath Front and Back
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = SsYokePt.Y + 3
            gsPieceName = "Front and Back"
            DrawStyleText(dpP0, 131)
            dpP0.X = -3
            dpP0.Y = SsYokePt.Y - 3
            gsPieceName = "Skirt Front and Back"
            DrawText(dpP0, 100)

            dpP0.X = 0
            dpP0.Y = -5
            SeparatePieces(100, dpP0)

            ' The belt length is the hip value plus 20; FHip 10 gives 30.
            gdBeltLength = FHip + 20
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the oversized kimono front: a bodice with a straight sleeve drops to the hip line,
    ''' and a separate skirt on layer set 7 runs from there to the finished length.
    ''' </summary>
    Friend Sub SheathOversizedKimonoFront()
        '107 Kimono Sheath Front Overlap Yoke w/Front Gathered

        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetTShirtChest(FChest, BChest, FHip, BHip)
            ' Here FrontFinLength is the bodice's bottom edge at minus the hip depth. The skirt
            ' hem uses udtSetting.FinLength instead.
            FrontFinLength = -(udtSetting.HipDepth)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            GetCollectionsCfNeckPoint(CfNeckPt)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength, ArmscyeTop)
            ArmscyeBottom.X = ArmscyeTop.X
            ' The sleeve's underside falls straight down from the sleeve end to the bodice bottom.
            ArmscyeBottom.Y = FrontFinLength
            FSideHip.X = -FHip
            FSideHip.Y = FrontFinLength
            CfWaistPt.X = 0
            CfWaistPt.Y = ArmscyeBottom.Y

            P0.X = 0
            P0.Y = CfNeckPt.Y
            P1.X = ArmscyeTop.X
            P1.Y = P0.Y

            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y

            AddLineBP(NeckPt, ArmscyeTop)
            AddLineBP(ArmscyeTop, ArmscyeBottom)
            AddLineBP(CfWaistPt, ArmscyeBottom)
            RectangleMarking(FSideHip)
            ' A marking line runs across at centre-neck height from the centre line to the sleeve
            ' end.
            DrawMarkings(P0, P1)

            GetLayer(iLayerNum, colLayerColor, 7)
            DrawCF(CfWaistPt, CfHem)
            AddLineBP(CfWaistPt, FSideHip)
            RectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)

            DrawHemline(CfHem, FSideHem)

            giComponentFlag = 5
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1)    'This is for center front yoke
            If udtSetting.SeamAll > 0.0 Then DrawStraightFrontHemAllowance(False, CfHem, FSideHem)

            ' This is for skirt hem line
            giComponentFlag = 1

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)

            'Sheath Front and Back
            dpP0.X = CfWaistPt.X - 3
            dpP0.Y = CfWaistPt.Y + 3
            gsPieceName = "Front and Back"
            DrawStyleText(dpP0, 100)
            'Sheath Skirt Front and Back
            dpP0.X = CfWaistPt.X - 3
            dpP0.Y = CfWaistPt.Y - 3
            gsPieceName = "Skirt Front and Back"
            DrawText(dpP0, 102)

            dpP0.X = 0
            dpP0.Y = -5
            SeparatePieces(102, dpP0)

            gdBeltLength = FHip + 20
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a combined front-and-back dress piece with a straight sleeve, a side seam that flares
    ''' out below the waist, and a squared-off hem step at half hip width.
    ''' </summary>
    Friend Sub SheathSquaredHemlineFront()
        'Sheath Dress Length Front and Back

        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetHip(FHip, BHip)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength, ArmscyeTop)
            ArmscyeBottom.X = ArmscyeTop.X

            ' The sleeve bottom sits half the sleeve hem circumference below its top; SleeveHemCir
            ' 12 drops it by 6.
            ArmscyeBottom.Y = ArmscyeTop.Y - (udtSetting.SleeveHemCir / 2)

            P0R.X = 0
            P0R.Y = 0
            ' With FHip 10 the waist line runs from 0 to -5, the side waist is at -11 and the side
            ' hem at -12. The side hem sits 1 above the centre hem.
            P0L.X = -(FHip / 2)
            P0L.Y = 0
            FCenterHem.X = P0L.X
            FCenterHem.Y = P0L.Y - udtSetting.HipDepth

            FSideWaist.X = -(FHip + 1)
            FSideWaist.Y = 0
            FSideHem.X = -(FHip + 2)
            FSideHem.Y = FCenterHem.Y + 1

            Locate(FSideWaist, FSideHem, -0.25, P0)
            P0.X = ArmscyeBottom.X + 0.25
            P0.Y = ArmscyeBottom.Y
            AddLineBP(NeckPt, ArmscyeTop)
            AddLineBP(ArmscyeTop, ArmscyeBottom)
            AddLineBP(FSideWaist, FSideHem)
            ' The underarm curve runs from the sleeve bottom through a point 0.25 to its right,
            ' down to the side waist.
            AddArcBP(ArmscyeBottom, P0, FSideWaist)
            AddLineBP(P0R, P0L)
            AddLineBP(P0L, FCenterHem)
            dpP0.X = FCenterHem.X - 0.25
            dpP0.Y = FCenterHem.Y
            AddArcBP(FCenterHem, dpP0, FSideHem)
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front and Back"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the left front of the pleated crossover, using the same sequence as the darted
    ''' flapper front and a different label.
    ''' </summary>
    Friend Sub SheathPleatedCrossoverFront()
        ' 65 Sundress Side Front (on fold) Pleated Crossover Halter         87 Sundress Left Front Pleated Crossovr With Hallter

        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Depth = CDbl(udtMeas.Cf / 3) * 2

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += (BustAdj * 2)

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Select Case udtStyle.FDarts
                Case 4 To 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the right front of the pleated crossover on layer set 3, labels it on layer 101,
    ''' moves it 30 across and flips it. It then draws the inset panel and the vestee, which reuse
    ''' the module's point fields.
    ''' </summary>
    Friend Sub SheathPleatedCrossoverRightFront()
        '95 Sundress Right Front (On Fold) Pleated Crossover, Halter, Vestee

        Try

            giFBodySide = 2 'RIGHT SIDE
            GetLayer(iLayerNum, colLayerColor, 3)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Depth = CDbl(udtMeas.Cf / 3) * 2

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += (BustAdj * 2)
            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Select Case udtStyle.FDarts
                Case 4 To 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select
            ' A circle marks the dart point instead of the bust point drawing.
            CircleMarking(FUDartPoint)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Right Front"
            DrawText(dpP0, 101)

            ' The right front moves 30 across before it is flipped.
            dpP0.X = 30
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
            FlipSelectedVertical(iLayerNum)

            ' CrossoverInsetPanel reads gdpCfNeckPt and gdpCfHem as they stand. DrawVestee then
            ' resets FrontFinLength, and that value stays for later routines.
            CrossoverInsetPanel()
            DrawVestee()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the no-dart left front of the pleated crossover, using the flapper no-dart placement
    ''' of the underarm and storing the side seam length for the back.
    ''' </summary>
    Friend Sub SheathPleatedCrossoverNoDartsFront()
        ' 96 Sundress Left Front (on fold) Pleated Crossover (NO DARTS) ... With Halter

        Try

            giFBodySide = 0 'FRONT SIDE

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0.0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            ' FRONT 
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the no-dart right front of the pleated crossover. It matches the left no-dart draft,
    ''' then moves, flips and adds the inset panel and vestee as the darted right front does.
    ''' </summary>
    Friend Sub SheathPleatedCrossoverNoDartsRightFront()
        '94 Sundress Right Front (On Fold) Pleated Crossover (No Darts) ..., Halter, Vestee, Back

        Try

            giFBodySide = 2 'RIGHT SIDE
            GetLayer(iLayerNum, colLayerColor, 3)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0.0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            ' FRONT 
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CircleMarking(FUDartPoint)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Right Front"
            DrawText(dpP0, 101)

            dpP0.X = 30
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
            FlipSelectedVertical(iLayerNum)

            CrossoverInsetPanel()
            DrawVestee()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the vestee as a rectangle: from the centre line to the dart point's X, and from the
    ''' dart point's height down to minus the hip depth. It is then moved 15 across and 10 up.
    ''' </summary>
    Friend Sub DrawVestee()
        'DRAW VESTEE
        GetLayer(iLayerNum, colLayerColor, 7)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' FrontFinLength is overwritten here and stays at minus the hip depth for anything that
        ' runs later.
        FrontFinLength = -(udtSetting.HipDepth)
        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        DrawCF(dpP0, dpP1)

        If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(dpP0, udtSetting.SeamAll, True, 1)
        If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(dpP1, udtSetting.SeamAll, False, 1)

        AddLineBP(dpP0, FUDartPoint)
        dpP0.X = FUDartPoint.X
        dpP0.Y = FrontFinLength
        AddLineBP(FUDartPoint, dpP0)
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
        dpP0.X = FUDartPoint.X + 2
        dpP0.Y = FUDartPoint.Y - 2
        gsPieceName = "Vestee"
        DrawText(dpP0, iLayerNum)

        dpP0.X = 15
        dpP0.Y = 10
        SeparatePieces(iLayerNum, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the pleated inset panel: a rectangle from half the hip width to 1.5 pleat widths past
    ''' the centre neck point, with pleat lines running down to gdpCfHem's height. It is then moved
    ''' and flipped.
    ''' </summary>
    Friend Sub CrossoverInsetPanel()
        'CROSSOVER INSET PANEL
        GetLayer(iLayerNum, colLayerColor, 10)
        GetHip(FHip, BHip)
        ' Width example: FHip 10 and PleatWidth 2 give a left edge at X = -5 and a right edge 3
        ' past gdpCfNeckPt.X.
        P0L.X = -(FHip / 2)
        P0L.Y = gdpCfNeckPt.Y
        LegLength = LINELENGTH(P0L, gdpCfNeckPt)

        P0R.X = gdpCfNeckPt.X + (udtSetting.PleatWidth * 1.5)
        P0R.Y = gdpCfNeckPt.Y

        P1L.X = P0L.X
        P1L.Y = gdpCfHem.Y
        P1R.X = P0R.X
        P1R.Y = gdpCfHem.Y

        AddLineBP(P0L, P0R)
        AddLineBP(P0L, P1L)
        AddLineBP(P0R, P1R)

        DrawHemline(P1L, P1R)

        ' The first pleat line is half a pleat width in from the left edge. A centre fold lies
        ' halfway from it to the right edge, with fold lines half a pleat width on each side.
        Locate(P0L, P0R, udtSetting.PleatWidth / 2, P1Center)
        P1CenterHem.X = P1Center.X
        P1CenterHem.Y = gdpCfHem.Y
        DrawMarkings(P1Center, P1CenterHem)
        CircleMarking(P1Center)

        LocateMid(P1Center, P0R, P0Center)

        Locate(P0Center, P0L, udtSetting.PleatWidth / 2, P2L)
        Locate(P0Center, P0R, udtSetting.PleatWidth / 2, P2R)

        P0CenterHem.X = P0Center.X
        P0CenterHem.Y = gdpCfHem.Y
        DrawPleatCenter(P0Center, P0CenterHem)

        P2CenterHem.X = P2L.X
        P2CenterHem.Y = gdpCfHem.Y
        DrawMarkings(P2L, P2CenterHem)

        P2CenterHem.X = P2R.X
        P2CenterHem.Y = gdpCfHem.Y
        DrawMarkings(P2R, P2CenterHem)
        RectangleMarking(P2L)
        RectangleMarking(P2R)

        dpP0.X = P0L.X + 4
        dpP0.Y = P0L.Y - 4
        gsPieceName = "Pleated Panel"
        ' The label goes to layer 132 by number, while the outline uses the layer from GetLayer.
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
        ' The hem allowance runs from the right hem corner to the left one, with the flag set to
        ' True.
        If udtSetting.SeamAll > 0.0 Then DrawStraightFrontHemAllowance(True, P1R, P1L)

        'SeparatePieces
        dpP0.X = 15
        dpP0.Y = -5
        SeparatePieces(iLayerNum, dpP0)
        FlipSelectedVertical(iLayerNum)

    End Sub

    ''' <summary>
    ''' Drafts the diamond chemise front as three pieces: the upper front, a diamond-shaped centre
    ''' piece on layer set 7, and a lower front on layer set 3. The diamond's side point sits at the
    ''' underarm's X, half the hip depth below the waist.
    ''' </summary>
    Friend Sub SheathDiamondChemiseFront()
        ' 17 Sheath Left Front Diamond Chemise On Fold
        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetCfNeckPoint(CfNeckPt)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            SideDartAngle = 0.0
            FArmDepth.Y += (BustAdj * 2)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            SsYokePt.X = FArmDepth.X
            SsYokePt.Y = -(udtSetting.HipDepth / 2)
            dpP0.X = 0
            dpP0.Y = SsYokePt.Y
            ' The centre piece reaches as far below the side point's level as the neck point is
            ' above it. For a neck point at (0, 6) and HipDepth 8, the side point is at Y -4,
            ' LegLength is 10 and CfYokePt lands at Y -14.
            LegLength = LINELENGTH(CfNeckPt, dpP0)
            CfYokePt.X = 0
            CfYokePt.Y = SsYokePt.Y - LegLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            FSideHem.X = SsYokePt.X
            FSideHem.Y = FrontFinLength
            ' The side hem is swung about the diamond side point by the flare angle, keeping its
            ' distance from that point.
            dAngle = INCHtoRAD(SsYokePt, FSideHem, udtSetting.HemFlare)
            LegLength = LINELENGTH(SsYokePt, FSideHem)
            LinePt(SsYokePt, FSideHem, LegLength, -dAngle, FSideHem)
            ' The seam length is measured from the diamond side point to the underarm, not from
            ' the waist. The back uses the same pair of points when it places its own underarm.
            gdFSideseamLength = LINELENGTH(SsYokePt, FArmDepth)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(CfNeckPt, SsYokePt)
            AddLineBP(FArmDepth, SsYokePt)
            GetLayer(iLayerNum, colLayerColor, 7)
            DrawCF(CfNeckPt, CfYokePt)
            AddLineBP(CfNeckPt, SsYokePt)
            AddLineBP(SsYokePt, CfYokePt)
            If udtSetting.SeamAll > 0.0 Then DrawDiagonalCenterSeams(CfNeckPt, udtSetting.SeamAll, True, 45, 1)
            If udtSetting.SeamAll > 0.0 Then DrawDiagonalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 45, 1)
            GetLayer(iLayerNum, colLayerColor, 3)
            DrawCF(CfYokePt, CfHem)
            AddLineBP(SsYokePt, CfYokePt)
            AddLineBP(SsYokePt, FSideHem)
            dpP0.X = -3
            dpP0.Y = CfHem.Y
            ' The hem curve bends through a point 3 to the left of the centre line at hem height.
            AddArcBP(CfHem, dpP0, FSideHem)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, True, 2)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfHem, udtSetting.SeamAll, False, 1)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = CfNeckPt.X - 2
            dpP0.Y = CfNeckPt.Y - 6
            gsPieceName = "Center Front"
            DrawText(dpP0, 102)

            dpP0.X = CfYokePt.X - 2
            dpP0.Y = CfYokePt.Y - 2
            gsPieceName = "Lower Front"
            DrawText(dpP0, 101)

            ' The centre piece moves 5 down and the lower front 10 down.
            dpP0.X = 0
            dpP0.Y = -5
            SeparatePieces(102, dpP0)

            dpP0.X = 0
            dpP0.Y = -10
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the diamond chemise back by mirroring the front around -gdBodyWidth. The back
    ''' underarm is placed at the front's stored seam length from the diamond side point.
    ''' </summary>
    Friend Sub SheathDiamondChemiseBack()
        '101 Sheath Left Front Diamond Chemise
        ' SHEATH LEFT BACK
        Dim dpUdartPt2 As New modStructures.Point2d

        giBBodySide = 0 'BACK SIDE

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CbNeckPt)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2

        ' Draw Back Neckline
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)
        SsYokePt.X = BArmDepth.X
        SsYokePt.Y = -(udtSetting.HipDepth / 2)
        dpP0.X = -gdBodyWidth
        dpP0.Y = SsYokePt.Y
        ' Same mirror rule as the front: the lower diamond point sits as far below the side
        ' point's level as the back neck point is above it.
        LegLength = LINELENGTH(CbNeckPt, dpP0)
        dpUdartPt2.X = -gdBodyWidth
        dpUdartPt2.Y = SsYokePt.Y - LegLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        BSideHem.X = SsYokePt.X
        BSideHem.Y = BackFinLength
        ' The back turns by +dAngle, the opposite sign to the front, because the back is drawn
        ' mirrored.
        dAngle = INCHtoRAD(SsYokePt, BSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(SsYokePt, BSideHem)
        LinePt(SsYokePt, BSideHem, LegLength, dAngle, BSideHem)
        ' The underarm is moved so it lies gdFSideseamLength from SsYokePt, which makes the back
        ' side seam as long as the front one.
        Locate(SsYokePt, BArmDepth, gdFSideseamLength, BArmDepth)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
        AddLineBP(CbNeckPt, SsYokePt)
        AddLineBP(BArmDepth, SsYokePt)
        GetLayer(iLayerNum, colLayerColor, 8)
        ' The centre back piece on layer set 8 runs from the neck down to the lower diamond point,
        ' using the back extension.
        DrawAlternateCenterBack(CbNeckPt, dpUdartPt2.Y, BExtension, iLayerNum, colLayerColor)
        AddLineBP(CbNeckPt, SsYokePt)
        AddLineBP(SsYokePt, dpUdartPt2)

        GetLayer(iLayerNum, colLayerColor, 4)
        DrawAlternateCenterBack(dpUdartPt2, CbHem.Y, BExtension, iLayerNum, colLayerColor)
        AddLineBP(SsYokePt, dpUdartPt2)
        AddLineBP(SsYokePt, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = CbHem.Y
        AddArcBP(CbHem, dpP0, BSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(107, colUCBack, True)

        dpP0.X = CbNeckPt.X + 4
        dpP0.Y = CbNeckPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 6
        gsPieceName = "Center Back"
        DrawText(dpP0, 105)
        dpP0.X = dpUdartPt2.X + 2
        dpP0.Y = dpUdartPt2.Y - 2
        gsPieceName = "Lower Back"
        DrawText(dpP0, 107)

        ' All three back layers share the offset's X; the centre and lower pieces are then moved 5
        ' and 10 down.
        GetCollectionsSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        dpP0.Y = -5
        SeparatePieces(105, dpP0)
        dpP0.Y = -10
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts the princess front with a double kick pleat and then calls SheathPrincessPleatsBack,
    ''' so one call draws both pieces. Neither routine has a Try block.
    ''' </summary>
    Friend Sub SheathPrincessPleatsFront()
        'Front Princess Neckline with Double Kick Pleats Finished Length

        Dim DoublePleatWidth As Double = 0.0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        DoublePleatWidth = udtSetting.PleatWidth * 2

        Depth = CDbl(udtMeas.Cf / 3) * 2
        CfNeckPt.X = 0
        ' The neck point, both pleat line tops and the underarm all sit at Depth minus Armdrop, so
        ' the top edge is flat.
        CfNeckPt.Y = Depth - (udtSetting.Armdrop)
        ShoulderRightDart.X = FUDartPoint.X
        ShoulderRightDart.Y = CfNeckPt.Y
        ShoulderLeftDart.X = FUDartPoint.X - DoublePleatWidth
        ShoulderLeftDart.Y = CfNeckPt.Y

        FArmDepth.X = -(FChest + DoublePleatWidth)

        FArmDepth.Y = CfNeckPt.Y
        If udtStyle.WaistFit = Fit.THigh Then
            FSideWaist.X = -(FHip + DoublePleatWidth)
        Else
            FSideWaist.X = -((FHip - 0.75) + DoublePleatWidth)
        End If
        FSideWaist.Y = 0.0
        FSideHip.X = -(FHip + DoublePleatWidth)
        FSideHip.Y = -(udtSetting.HipDepth)
        WaistRightDart.X = FUDartPoint.X
        ' The pleat lines stop KickPleatHeight above the hem, where they are joined across.
        WaistRightDart.Y = FrontFinLength + udtSetting.KickPleatHeight
        WaistLeftDart.X = FUDartPoint.X - DoublePleatWidth
        WaistLeftDart.Y = FrontFinLength + udtSetting.KickPleatHeight

        CfHem.X = 0
        CfHem.Y = FrontFinLength
        FSideHem.X = FSideHip.X
        FSideHem.Y = CfHem.Y

        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
        GetLayer(iLayerNum, colLayerColor, 1)
        DrawBustPt(BustAdj)
        AddLineBP(CfNeckPt, ShoulderRightDart)
        AddLineBP(ShoulderLeftDart, FArmDepth)
        AddLineBP(ShoulderRightDart, WaistRightDart)
        AddLineBP(ShoulderLeftDart, WaistLeftDart)
        AddLineBP(WaistRightDart, WaistLeftDart)
        ' The pleat centre is one pleat width left of the right line, halfway between two lines
        ' that are 2 pleat widths apart.
        dpP0.X = WaistRightDart.X - udtSetting.PleatWidth
        dpP0.Y = WaistRightDart.Y
        dpP1.X = dpP0.X
        dpP1.Y = CfHem.Y
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = WaistRightDart.X
        dpP0.Y = CfHem.Y
        DrawMarkings(WaistRightDart, dpP0)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = CfHem.Y
        DrawMarkings(WaistLeftDart, dpP0)
        AddLineBP(CfHem, FSideHem)
        ' Thigh fit draws one straight side line. Otherwise the side runs through the waist and a
        ' curved hip, and only this branch stores gdFSideseamLength.
        If udtStyle.WaistFit = Fit.THigh Then
            AddLineBP(FArmDepth, FSideHem)
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            AddLineBP(FArmDepth, FSideWaist)
            AddArcBP(FSideWaist, dpP0, FSideHip)
            AddLineBP(FSideHip, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End If
        dpP0.X = ShoulderRightDart.X + 0.5
        dpP0.Y = ShoulderRightDart.Y - 1
        gsPieceName = "Front"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
        SheathPrincessPleatsBack()
    End Sub

    ''' <summary>
    ''' Drafts the princess back as a mirror of the front, widening it to the side by twice the
    ''' pleat width, then places and moves the back layer.
    ''' </summary>
    Friend Sub SheathPrincessPleatsBack()
        'PRINCESS SHEATH BODICE WITH DOUBLE KICK PLEATS SKIRT BACK

        Dim DoublePleatWidth As Double = 0.0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        ' dpP0 receives a second dart point here, but is reassigned before any later read.
        GetBackDartPoint(BUDartPoint, dpP0)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        DoublePleatWidth = udtSetting.PleatWidth * 2

        Depth = CDbl(udtMeas.Cf / 3) * 2
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = Depth - (udtSetting.Armdrop)
        ShoulderLeftDart.X = BUDartPoint.X
        ShoulderLeftDart.Y = CbNeckPt.Y
        ShoulderRightDart.X = BUDartPoint.X + DoublePleatWidth
        ShoulderRightDart.Y = CbNeckPt.Y
        BArmDepth.X = -(gdBodyWidth - BChest - DoublePleatWidth)
        BArmDepth.Y = CbNeckPt.Y
        If udtStyle.WaistFit = Fit.THigh Then
            BSideWaist.X = -(gdBodyWidth - BHip - DoublePleatWidth)
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75) - DoublePleatWidth)
        End If
        BSideWaist.Y = 0.0
        BSideHip.X = -(gdBodyWidth - BHip - DoublePleatWidth)
        BSideHip.Y = -(udtSetting.HipDepth)

        WaistRightDart.X = BUDartPoint.X + DoublePleatWidth
        WaistRightDart.Y = BackFinLength + udtSetting.KickPleatHeight
        WaistLeftDart.X = BUDartPoint.X
        WaistLeftDart.Y = BackFinLength + udtSetting.KickPleatHeight
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)
        AddLineBP(CbNeckPt, ShoulderLeftDart)
        AddLineBP(ShoulderRightDart, BArmDepth)
        AddLineBP(ShoulderLeftDart, WaistLeftDart)
        AddLineBP(ShoulderRightDart, WaistRightDart)
        If udtStyle.WaistFit = Fit.THigh Then
            AddLineBP(BArmDepth, BSideHem)
        Else
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            AddLineBP(BArmDepth, BSideWaist)
            AddArcBP(BSideWaist, dpP0, BSideHip)
            AddLineBP(BSideHip, BSideHem)
        End If
        AddLineBP(WaistRightDart, WaistLeftDart)
        ' The pleat centre is one pleat width right of the left line, the mirror of the front.
        dpP0.X = WaistLeftDart.X + udtSetting.PleatWidth
        dpP0.Y = WaistLeftDart.Y
        dpP1.X = dpP0.X
        dpP1.Y = CbHem.Y
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = CbHem.Y
        DrawMarkings(WaistLeftDart, dpP0)
        dpP0.X = WaistRightDart.X
        dpP0.Y = CbHem.Y
        DrawMarkings(WaistRightDart, dpP0)
        AddLineBP(CbHem, BSideHem)

        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X    'Set the Global for Back Seperation
    End Sub

    ''' <summary>
    ''' Drafts the curved-yoke front as four pieces stacked down the centre line: the upper front, a
    ''' middle yoke, a lower yoke and the skirt. They are separated by curves that bow 0.25 toward
    ''' the centre.
    ''' </summary>
    Friend Sub SheathCurvedYokesFront()
        ' 110 Sheath Curved Yokes, Left Front Asymmetrical
        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetCfNeckPoint(CfNeckPt)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += (BustAdj * 2)
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            CfWaistPt.X = CfNeckPt.X
            CfWaistPt.Y = 0

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            'Defaults
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            ' The side waist and side hem line up with the underarm, so the yoke side edges are
            ' vertical.
            FSideWaist.X = FArmDepth.X
            FSideHem.X = FArmDepth.X
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' The first curve ends halfway down the side between the underarm and the waist line.
            ' Its middle point is 0.25 to the right of that end.
            LocateMid(FArmDepth, FSideWaist, P0L)
            P0Center.X = P0L.X + 0.25
            P0Center.Y = P0L.Y

            ' The second curve starts halfway between the centre neck and centre waist points and
            ' ends at the side 2 below the waist.
            LocateMid(CfNeckPt, CfWaistPt, P1R)
            P1L.X = FArmDepth.X
            P1L.Y = -2
            P1Center.X = P1L.X + 0.25
            P1Center.Y = -2

            P2R.X = 0
            P2R.Y = -2

            P2L.X = FArmDepth.X
            P2L.Y = -10
            P2Center.X = P2L.X + 0.25
            P2Center.Y = P2L.Y

            GetLayer(iLayerNum, colLayerColor, 1)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            'Upper Yoke
            AddArcBP(CfNeckPt, P0Center, P0L)
            AddLineBP(FArmDepth, P0L)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            GetLayer(iLayerNum, colLayerColor, 7)
            DrawCF(CfNeckPt, P1R)
            AddArcBP(CfNeckPt, P0Center, P0L)
            AddArcBP(P1R, P1Center, P1L)
            AddLineBP(P0L, P1L)

            If udtSetting.SeamAll > 0.0 Then DrawHorzCenterSeams(CfNeckPt, udtSetting.SeamAll, False, 1)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P1R, udtSetting.SeamAll, False, 2)

            'Middle Yoke
            GetLayer(iLayerNum, colLayerColor, 5)
            DrawCF(P1R, P2R)
            AddArcBP(P1R, P1Center, P1L)
            AddArcBP(P2R, P2Center, P2L)
            AddLineBP(P1L, P2L)

            If udtSetting.SeamAll > 0.0 Then DrawHorzCenterSeams(P1R, udtSetting.SeamAll, False, 1)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P2R, udtSetting.SeamAll, False, 2)

            GetLayer(iLayerNum, colLayerColor, 3)
            DrawCF(P2R, CfHem)

            AddArcBP(P2R, P2Center, P2L)
            ' The skirt side is swung about the lower yoke corner by the flare angle, keeping its
            ' length.
            dAngle = INCHtoRAD(P2L, FSideHem, udtSetting.HemFlare)
            LegLength = LINELENGTH(P2L, FSideHem)
            LinePt(P2L, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(P2L, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            AddArcBP(CfHem, dpP0, FSideHem)

            If udtSetting.SeamAll > 0.0 Then DrawHorzCenterSeams(P2R, udtSetting.SeamAll, False, 1)
            If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfHem, udtSetting.SeamAll, False, 1)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(103, colUSSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = P0L.Y - 1
            gsPieceName = "Middle Yoke Front"
            DrawText(dpP0, 102)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = P1L.Y - 1
            gsPieceName = "Lower Yoke Front"
            DrawText(dpP0, 103)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = P2L.Y - 1
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 101)

            ' The middle yoke, lower yoke and skirt move 5, 10 and 15 down.
            dpP0.X = 0
            dpP0.Y = -5
            SeparatePieces(102, dpP0)
            dpP0.X = 0
            dpP0.Y = -10
            SeparatePieces(103, dpP0)

            dpP0.X = 0
            dpP0.Y = -15
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the curved-yoke back: an upper back down to a curve 2 to 10 below the waist, and a
    ''' flared lower back. There is no GetLayer call before the neckline, which is drawn on layer
    ''' 104 directly.
    ''' </summary>
    Friend Sub SheathCurvedYokesBack()
        '111 Sheath Curved Yokes, Left Back Asymmetrical

        giBBodySide = 0 'BACK SIDE

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' Draw Back Neckline
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)

        ' After the underarm is matched to the front seam, the side waist and side hem move onto
        ' the underarm's X, so the back side is vertical.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y
        BSideHem.X = BArmDepth.X
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        P2R.X = -gdBodyWidth
        P2R.Y = -2

        P2L.X = (BArmDepth.X)
        P2L.Y = -10
        ' The curve's middle point is 0.25 to the left of the side end, the mirror of the front's
        ' +0.25.
        P2Center.X = P2L.X - 0.25
        P2Center.Y = P2L.Y

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        AddLineBP(BArmDepth, P2L)
        AddArcBP(P2R, P2Center, P2L)
        If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(P2R, udtSetting.SeamAll, False, 1.5)

        GetLayer(iLayerNum, colLayerColor, 4)
        AddArcBP(P2R, P2Center, P2L)
        dAngle = INCHtoRAD(P2L, BSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(P2L, BSideHem)
        ' The back uses +dAngle, the mirror of the front flare.
        LinePt(P2L, BSideHem, LegLength, dAngle, BSideHem)
        AddLineBP(P2L, BSideHem)

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y
        AddArcBP(CbHem, dpP0, BSideHem)

        If udtSetting.SeamAll > 0.0 Then DrawHorzCenterSeams(P2R, udtSetting.SeamAll, True, 1)

        GetLayer(iLayerNum, colLayerColor, 2)
        If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(107, colUCBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = P2L.Y - 3
        gsPieceName = "Lower Back"
        DrawText(dpP0, 107)
        ' The upper back moves by the back offset, and the lower back by the same X with Y -5.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        dpP0.Y = -5
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts the X-yoke front: a yoke above a line from the armscye top to a point set by the side
    ''' dart angle, then a side front and a flared centre front drawn by
    ''' SheathXYokeFlaredSkirtFront.
    ''' </summary>
    Friend Sub SheathXYokeFront()
        '114 Sheath Left Front X Yoke

        Try

            giFBodySide = 0 'FRONT SIDE
            ' FDarts is set to TwoCenterDarts before the dart point is fetched. The shared style
            ' keeps this value for later routines.
            udtStyle.FDarts = TwoCenterDarts
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            ' The yoke point starts halfway between the centre line and the armscye top at the
            ' same height. It is then placed at that distance from the dart point, turned by
            ' SideDartAngle.
            LocateMid(dpP0, ArmscyeTop, P0)
            LegLength = LINELENGTH(P0, FUDartPoint)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle, P0)
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            GetLayer(iLayerNum, colLayerColor, 1)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            FilledRectangleMarking(ArmscyeTop)

            AddLineBP(ArmscyeTop, P0)
            ' The yoke line ends at gdpCenterTop, a global this routine reads but does not set.
            AddLineBP(P0, gdpCenterTop)

            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(ArmscyeTop, P0)
            AddLineBP(P0, gdpCenterTop)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)       'NOTE: LowerFrontArmhole Sheath Side Seams Won't Select
            ' The straight side line is drawn only when WaistFit is 1 or 3.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' This happens after gdFSideseamLength is measured, so the stored length uses the
            ' earlier side waist point.
            If udtStyle.WaistFit = Fit.THigh Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If

            SheathXYokeFlaredSkirtFront(FUDartPoint, FSideWaist, FHip)
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(101, colUCFront, True)

            dpP0.X = ArmscyeTop.X + 1
            dpP0.Y = ArmscyeTop.Y + 3
            gsPieceName = "Yoke Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Center Front"
            DrawText(dpP0, 101)

            ' The centre front moves 10 across and 3 down. The side front then moves by X 0 with
            ' the same Y -3.
            dpP0.X = 10
            dpP0.Y = -3
            SeparatePieces(101, dpP0)

            dpP0.X = 0
            SeparatePieces(102, dpP0)    'Separate the Side Front
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the inset-panel front. The upper front has a curved armhole running down to an inset
    ''' corner at hip level, and a side front sits below the arm. The lower side front changes with
    ''' InsetPleats: pleats, gathers, or a flare.
    ''' </summary>
    Friend Sub SheathInsetPanelFront()
        '62 Sheath Left Front Broad-Backed Inserts In Side Seam and Hem On Fold
        Dim dartTuckWidth As Double = 0.0
        Try

            giFBodySide = 0 'FRONT SIDE
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2

            FArmDepth.X = -FChest
            ' The underarm sits Armdrop below Depth, raised by twice BustAdj. Depth 10, Armdrop 1
            ' and BustAdj 0.25 give 9.5.
            FArmDepth.Y = Depth - udtSetting.Armdrop + (BustAdj * 2)
            FSideWaist.X = FArmDepth.X
            ' The side waist is placed on the underarm itself.
            FSideWaist.Y = FArmDepth.Y
            FSideHip.X = -FHip
            FSideHip.Y = -(udtSetting.HipDepth)
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            ' The inset corner sits a third of the hip value in from the side hip. FHip 10 puts it
            ' at X = -10 + 3.33 = -6.67.
            FCenterHem.X = (FSideHip.X + (FHip / 3))
            FCenterHem.Y = FrontFinLength
            FSideHem.X = FSideHip.X
            FSideHem.Y = FrontFinLength
            WaistRightDart.X = FCenterHem.X
            WaistRightDart.Y = FSideHip.Y
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength raises the shoulder point 0.25. Locate then moves it along
            ' the shoulder line by -ShoulderLength, and gdFShLth is measured from the result.
            If udtSetting.ShoulderLength > 0.0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)    'Shoulder Shorten/Lengthen
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X
            ' The armhole is built from a point 0.75 below the shoulder and a point 1 in from the
            ' shoulder at underarm height.
            UarmMid.Y = ShoulderPt.Y - 0.75

            LArmMid.X = ShoulderPt.X - 1
            LArmMid.Y = FArmDepth.Y
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            AddArcBP(ShoulderPt, UarmMid, LArmMid)

            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistRightDart.Y + 0.25
            ' dpP0 is the middle point of the curve down to the inset corner, 0.25 above it. It is
            ' reused for the same curve on the side front layer, so it must not change in between.
            AddArcBP(LArmMid, dpP0, WaistRightDart)

            AddLineBP(WaistRightDart, FCenterHem)
            AddLineBP(CfHem, FCenterHem)

            '**************************************************************************
            'Sheath Side Front and Skirt Side Front
            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(FArmDepth, LArmMid)
            AddArcBP(LArmMid, dpP0, WaistRightDart)
            AddLineBP(FArmDepth, FSideHip)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)

            AddLineBP(WaistRightDart, FSideHip)

            '**************************************************************************
            '   Front Skirt Broad-Back Inserts
            GetLayer(iLayerNum, colLayerColor, 5)
            ' InsetPleats 3 widens the lower side by four pleat widths and marks two pleats. 2
            ' widens it by the gather ratio of the corner-to-hip edge. Any other value flares the
            ' side hem.
            Select Case udtStyle.InsetPleats
                Case 3 'Side Front Inset Pleat Angle Value Tied to x# of pleat width values
                    ' PleatWidth 1 gives 4: the hip and hem side points move from -10 to -14.
                    dartTuckWidth = udtSetting.PleatWidth * 4
                    FSideHip.X = FSideHip.X - dartTuckWidth
                    FSideHem.X = FSideHip.X

                    P0R.X = WaistRightDart.X - 1
                    P0R.Y = WaistRightDart.Y
                    P0.X = P0R.X
                    P0.Y = FSideHem.Y
                    DrawMarkings(P0R, P0)
                    P0R.X = WaistRightDart.X - 1 - udtSetting.PleatWidth
                    P0R.Y = WaistRightDart.Y
                    P0.X = P0R.X
                    P0.Y = FSideHem.Y
                    DrawPleatCenter(P0R, P0)
                    P0R.X = WaistRightDart.X - 1 - (udtSetting.PleatWidth * 2)
                    P0R.Y = WaistRightDart.Y
                    P0.X = P0R.X
                    P0.Y = FSideHem.Y
                    DrawMarkings(P0R, P0)

                    P0R.X = FSideHip.X + 1
                    P0R.Y = WaistRightDart.Y
                    P0.X = P0R.X
                    P0.Y = FSideHem.Y
                    DrawMarkings(P0R, P0)
                    P0R.X = FSideHip.X + 1 + udtSetting.PleatWidth
                    P0R.Y = WaistRightDart.Y
                    P0.X = P0R.X
                    P0.Y = FSideHem.Y
                    DrawPleatCenter(P0R, P0)
                    P0R.X = FSideHip.X + 1 + (udtSetting.PleatWidth * 2)
                    P0R.Y = WaistRightDart.Y
                    P0.X = P0R.X
                    P0.Y = FSideHem.Y
                    DrawMarkings(P0R, P0)

                    AddLineBP(FCenterHem, FSideHem)
                Case 2    'Gathers
                    ' Gathers add the edge length times SkirtGathers; an 8-long edge at 0.5 adds
                    ' 4.
                    LegLength = LINELENGTH(WaistRightDart, FSideHip)
                    dartTuckWidth = LegLength * udtSetting.SkirtGathers
                    FSideHip.X = FSideHip.X - dartTuckWidth
                    FSideHem.X = FSideHem.X - dartTuckWidth
                    AddLineBP(FCenterHem, FSideHem)
                Case Else    '0,1 are inset pleat disabled, & inset flared
                    ' In the flare case the side hem is swung about the side hip by -dAngle, and
                    ' the hem joins it with a curve bending 0.25 past the inset corner.
                    dAngle = INCHtoRAD(FSideHip, FSideHem, udtSetting.HemFlare)
                    LegLength = LINELENGTH(FSideHip, FSideHem)
                    LinePt(FSideHip, FSideHem, LegLength, -dAngle, FSideHem)
                    dpP0.X = FCenterHem.X - 0.25
                    dpP0.Y = FCenterHem.Y
                    AddArcBP(FCenterHem, dpP0, FSideHem)
            End Select

            'Hem
            AddLineBP(FSideHip, FSideHem)

            AddLineBP(WaistRightDart, FSideHip)
            AddLineBP(WaistRightDart, FCenterHem)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(103, colUSSFront, True)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Upper Side Front"
            DrawText(dpP0, 102)
            dpP0.X = WaistRightDart.X - 2
            dpP0.Y = WaistRightDart.Y - 1
            gsPieceName = "Lower Side Front"
            DrawText(dpP0, 103)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(102, dpP0)
            dpP0.X = -3
            dpP0.Y = -3
            SeparatePieces(103, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the inset-panel back as a mirror of the front around -gdBodyWidth. The separation
    ''' offset is shifted by the extra width the pleats or gathers added.
    ''' </summary>
    Friend Sub SheathInsetPanelBack()
        '63 Sheath Left Back Broad-Backed Inserts In Side Seam and Hem
        Dim dartTuckWidth As Double = 0.0

        giBBodySide = 0 'BACK SIDE

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back underarm is Depth minus Armdrop, without the bust lift the front uses.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -(udtSetting.HipDepth)
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ' The back inset corner sits a third of the back hip toward the centre from the side hip.
        BCenterHem.X = (BSideHip.X - (BHip / 3))
        BCenterHem.Y = BackFinLength
        BSideHem.X = BSideHip.X
        BSideHem.Y = BackFinLength
        WaistRightDart.X = BCenterHem.X
        WaistRightDart.Y = BSideHip.Y

        ' Draw Back Neckline
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        UarmMid.X = ShoulderPt.X
        UarmMid.Y = ShoulderPt.Y - 0.75

        ' The lower armhole point is 1 toward the back centre line, the mirror of the front's -1.
        LArmMid.X = ShoulderPt.X + 1
        LArmMid.Y = BArmDepth.Y

        AddArcBP(ShoulderPt, UarmMid, LArmMid)

        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistRightDart.Y + 0.25
        AddArcBP(LArmMid, dpP0, WaistRightDart)

        AddLineBP(WaistRightDart, BCenterHem)
        AddLineBP(CbHem, BCenterHem)

        GetLayer(iLayerNum, colLayerColor, 8)
        AddLineBP(BArmDepth, LArmMid)
        AddArcBP(LArmMid, dpP0, WaistRightDart)
        AddLineBP(BArmDepth, BSideHip)
        AddLineBP(WaistRightDart, BSideHip)

        'Broad Back Inserts
        GetLayer(iLayerNum, colLayerColor, 6)

        Select Case udtStyle.InsetPleats
            Case 3
                'Side Back Inset Pleat Angle Value Tied to x# of pleat width values
                dartTuckWidth = udtSetting.PleatWidth * 4
                BSideHip.X = BSideHip.X + dartTuckWidth
                BSideHem.X = BSideHem.X + dartTuckWidth

                P0R.X = WaistRightDart.X + 1
                P0R.Y = WaistRightDart.Y
                P0.X = P0R.X
                P0.Y = BSideHem.Y
                DrawMarkings(P0R, P0)
                P0R.X = WaistRightDart.X + 1 + udtSetting.PleatWidth
                P0R.Y = WaistRightDart.Y
                P0.X = P0R.X
                P0.Y = BSideHem.Y
                DrawPleatCenter(P0R, P0)
                P0R.X = WaistRightDart.X + 1 + (udtSetting.PleatWidth * 2)
                P0R.Y = WaistRightDart.Y
                P0.X = P0R.X
                P0.Y = BSideHem.Y
                DrawMarkings(P0R, P0)

                P0R.X = BSideHip.X - 1
                P0R.Y = WaistRightDart.Y
                P0.X = P0R.X
                P0.Y = BSideHem.Y
                DrawMarkings(P0R, P0)
                P0R.X = BSideHip.X - 1 - udtSetting.PleatWidth
                P0R.Y = WaistRightDart.Y
                P0.X = P0R.X
                P0.Y = BSideHem.Y
                DrawPleatCenter(P0R, P0)
                P0R.X = BSideHip.X - 1 - (udtSetting.PleatWidth * 2)
                P0R.Y = WaistRightDart.Y
                P0.X = P0R.X
                P0.Y = BSideHem.Y
                DrawMarkings(P0R, P0)
                AddLineBP(BCenterHem, BSideHem)
            Case 2    'Gathers
                LegLength = LINELENGTH(WaistRightDart, BSideHip)
                dartTuckWidth = LegLength * udtSetting.SkirtGathers
                BSideHip.X = BSideHip.X + dartTuckWidth
                BSideHem.X = BSideHem.X + dartTuckWidth
                AddLineBP(BCenterHem, BSideHem)
                ' Only the gathers case doubles the tuck width; the pleat case keeps four pleat
                ' widths, and the flare case leaves it at 0. The doubled value shifts the
                ' separation offset below.
                dartTuckWidth = dartTuckWidth * 2
            Case Else    '0,1 are inset pleat disabled, & inset flared
                dAngle = INCHtoRAD(BSideHip, BSideHem, udtSetting.HemFlare)
                LegLength = LINELENGTH(BSideHip, BSideHem)
                LinePt(BSideHip, BSideHem, LegLength, dAngle, BSideHem)
                dpP0.X = BCenterHem.X + 0.25
                dpP0.Y = BCenterHem.Y
                AddArcBP(BCenterHem, dpP0, BSideHem)
        End Select

        'Hem
        AddLineBP(BSideHip, BSideHem)

        AddLineBP(WaistRightDart, BSideHip)
        AddLineBP(WaistRightDart, BCenterHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(106, colUSSBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Upper Side Back"
        DrawText(dpP0, 105)
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = WaistRightDart.Y - 1
        gsPieceName = "Lower Side Back"
        DrawText(dpP0, 106)

        GetSeparatePiecesBackOffset(dpP0)
        ' The side pieces move further left by dartTuckWidth. Gathers that added 4 move them 8
        ' more.
        dpP0.X = dpP0.X - dartTuckWidth
        SeparatePieces(105, dpP0)
        dpP0.Y = -3
        SeparatePieces(106, dpP0)

        ' The back itself moves 3 further left than the side pieces, at Y 0.
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts the darted Deco front. The sequence matches the flapper front, but the lengths come
    ''' from the dress waist length for SPECIAL_LENGTH and from the skirt fin length otherwise.
    ''' </summary>
    Friend Sub SheathDecoFront()
        ' DECO SHEATH LEFT FRONT ASYMMETRICAL Selected
        Try

            giFBodySide = 0 'FRONT SIDE
            Select Case udtStyle.ULength
                Case SPECIAL_LENGTH
                    GetDressWaistLength(FrontFinLength, BackFinLength)
                Case Else
                    GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            End Select
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Depth = CDbl(udtMeas.Cf / 3) * 2

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += (BustAdj * 2)

            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Select Case udtStyle.FDarts
                Case 4 To 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the Deco back. The length choice follows the same SPECIAL_LENGTH test as the front,
    ''' and the underarm is matched to gdFSideseamLength before the armhole is built.
    ''' </summary>
    Friend Sub SheathDecoBack()
        ' DECO SHEATH LEFT BACK ASYMMETRICAL Selected

        giBBodySide = 0 'BACK SIDE

        Select Case udtStyle.ULength
            Case SPECIAL_LENGTH
                GetDressWaistLength(FrontFinLength, BackFinLength)
            Case Else
                GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        End Select

        GetLayer(iLayerNum, colLayerColor, 2)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = CDbl(udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist overrides GetBackSideWaist with a point 0.75 inside the back hip on the
        ' waist line.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' Draw Back Neckline
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        DrawCollectionsSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        If udtSetting.SeamAll > 0.0 Then AddSeams(iLayerNum, colLayerColor, True)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.X = BArmDepth.X - (BChest / 2)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, iLayerNum)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(iLayerNum, dpP0)
        gdBackXOffset = dpP0.X    'Set the Global for Back Seperation
    End Sub

    ''' <summary>
    ''' Drafts the no-dart Deco front. It places the underarm from the chest and hip points, keeps
    ''' the side waist 0.75 inside the hip unless the fit is thigh, and stores the side seam length.
    ''' </summary>
    Friend Sub SheathDecoNoDartsFront()
        '26 Deco Sheath Left Front Asymmetrical (NO DARTS) Selected

        Try

            Select Case udtStyle.ULength
                Case SPECIAL_LENGTH
                    GetDressWaistLength(FrontFinLength, BackFinLength)
                Case Else
                    GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            End Select
            GetLayer(iLayerNum, colLayerColor, 1)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            Depth = CDbl(udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0.0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            If udtStyle.WaistFit = Fit.THigh Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If

            FArmDepth.Y += 0.5
            FSideWaist.Y = 0.0 'REG_FRONT_FINLENGTH
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' Draw Front Neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)

            ' FRONT 
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(0)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' Draw Front Waist to Hem
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
