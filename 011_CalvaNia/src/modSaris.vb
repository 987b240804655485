' Drafts the front and back bodice pieces for a family of sari blouse tops into the active CAD
' drawing. The families are plain, multiple-dart, waist-dart, overlapped, pinafore, off-shoulder,
' sundress, halter, one-shoulder and several Katori cuts. Each routine follows one pipeline: fetch
' lengths, dart points, bust adjustment, chest, waist and hip from the calculation modules, derive
' the armhole and side points, draw the outline, darts and waistline on a numbered layer (100
' front, 104 back, 101 to 103 extra front pieces), label it, add seams when enabled, then shift or
' belt it. All routines share the module-level point fields, so values left by one call carry into
' the next. Two-sided styles draw one half, set giFBodySide or giBBodySide to 1, and draw the
' other half from mirrored R-prefixed points.
Option Strict Off
Option Explicit On

Module modSaris
    ''' <summary>
    ''' colLayerColor and iLayerNum are only passed to modMarkings.GetLayer, together with a piece
    ''' index: 1 for fronts, 2 for backs and 7 for the Katori center front. Nothing else in this
    ''' module reads them.
    ''' </summary>
    Dim colLayerColor As System.Drawing.Color
    ''' <summary>
    ''' dpP0 and dpP1 are scratch points reused for label anchors, arc helper points, strap corners
    ''' and piece offsets. Each use either sets both coordinates right before the call or has them
    ''' filled by GetSeparatePiecesBackOffset.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    Dim dpP1 As Point2d = New Point2d
    Dim dpP2 As Point2d = New Point2d
    ''' <summary>
    ''' GetExtensions fills both values, and they go to the alternate center front and center back
    ''' closure drawers. The sundress front also uses FExtension as the X of its wrap extension
    ''' line.
    ''' </summary>
    Dim FExtension, BExtension As Double
    ''' <summary>
    ''' Set to 0.25 just before each sari dart call. In most of those branches the doubled width,
    ''' 0.5, is also taken off gdFArmBot and gdFArmLength; the sundress front and the second
    ''' one-shoulder pass skip that reduction.
    ''' </summary>
    Dim dDartWidth As Double

    'Sari Patterns
    Dim BArmDepth As Point2d = New Point2d
    ''' <summary>
    ''' These fields hold the draft points for the primary half of the current piece. They are
    ''' module-wide instances reused by every routine, so a routine that never assigns a point (for
    ''' example CfNeckPt in the Katori double fronts) draws with whatever value the previous routine
    ''' left.
    ''' </summary>
    Dim CfNeckPt As Point2d = New Point2d
    Dim BNeckPt As Point2d = New Point2d
    Dim FSideHem As Point2d = New Point2d
    Dim BSideHem As Point2d = New Point2d
    Dim FSideHip As Point2d = New Point2d
    Dim BSideHip As Point2d = New Point2d
    Dim FMidHip As Point2d = New Point2d
    Dim BMidHip As Point2d = New Point2d
    Dim BUDartPoint As Point2d = New Point2d
    Dim BLDartPoint As Point2d = New Point2d
    Dim FArmDepth As Point2d = New Point2d
    Dim ArmscyeTop As Point2d = New Point2d
    Dim ArmscyeBottom As Point2d = New Point2d
    Dim ShoulderLeft As Point2d = New Point2d
    Dim ShoulderRight As Point2d = New Point2d
    Dim NeckPt As Point2d = New Point2d
    Dim ShoulderPt As Point2d = New Point2d
    Dim LArmMid As Point2d = New Point2d
    Dim UarmMid As Point2d = New Point2d
    ''' <summary>
    ''' The angle CalcAngle returns at FUDartPoint between SideTop and SideBottom. It is computed
    ''' before DrawNecklineFront because that call receives it, and the Katori routines pass its
    ''' negation to LinePt to turn the waist points.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d = New Point2d
    Dim SideDartPt As Point2d = New Point2d
    Dim WaistDartPt As Point2d = New Point2d
    Dim WaistDartCenter As Point2d = New Point2d
    Dim CfWaistPt As Point2d = New Point2d
    Dim SideTop As Point2d = New Point2d
    Dim SideBottom As Point2d = New Point2d
    Dim WaistLeftDart As Point2d = New Point2d
    Dim WaistRightDart As Point2d = New Point2d
    ''' <summary>
    ''' Filled by GetChest. BChest also sets how far the back armhole depth point sits in from the
    ''' center back line at -gdBodyWidth, and CalculateBackLeftSidePoints adds it outward for the
    ''' mirrored point.
    ''' </summary>
    Dim BChest As Double
    Dim BSideWaist As Point2d = New Point2d
    Dim CbNeckPt As Point2d = New Point2d
    Dim CbHem As Point2d = New Point2d
    ''' <summary>
    ''' Scratch distance: each use stores a LINELENGTH result immediately before the LinePt or
    ''' Locate call that consumes it, so no value is expected to survive between steps.
    ''' </summary>
    Dim LegLength As Double
    Dim FChest As Double
    ''' <summary>
    ''' Two thirds of the center front measurement, e.g. Cf 15 gives 10. The backs use it as the
    ''' starting armhole depth Y, and several routines place their piece labels relative to it.
    ''' </summary>
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d = New Point2d
    Dim FUDartPoint As Point2d = New Point2d
    Dim P0 As Point2d = New Point2d
    Dim P1 As Point2d = New Point2d
    Dim P2 As Point2d = New Point2d
    Dim P0Center As Point2d = New Point2d
    Dim P1Center As Point2d = New Point2d
    Dim P2Center As Point2d = New Point2d
    Dim P3Center As Point2d = New Point2d
    Dim P4Center As Point2d = New Point2d
    Dim P5Center As Point2d = New Point2d
    Dim P0L As Point2d = New Point2d
    Dim P1L As Point2d = New Point2d
    Dim P2L As Point2d = New Point2d
    Dim P3L As Point2d = New Point2d
    Dim P4L As Point2d = New Point2d
    Dim P5L As Point2d = New Point2d
    Dim P0R As Point2d = New Point2d
    Dim P1R As Point2d = New Point2d
    Dim P2R As Point2d = New Point2d
    Dim P3R As Point2d = New Point2d
    Dim P4R As Point2d = New Point2d
    Dim P5R As Point2d = New Point2d
    Dim YokePt As Point2d = New Point2d
    Dim RYokePt As Point2d = New Point2d
    Dim LYokePt As Point2d = New Point2d
    Dim TopWristPt As Point2d = New Point2d
    Dim BottomWristPt As Point2d = New Point2d
    Dim BTopWristPt As Point2d = New Point2d
    Dim BBottomWristPt As Point2d = New Point2d
    Dim MidSidePt As Point2d = New Point2d
    ''' <summary>
    ''' The finished bodice lengths come from GetDressWaistLength; the halter back and Katori center
    ''' front refetch them from GetEmpireFinLength. Elastic waists add 1, and the waistline, closure
    ''' and belt calls all read the adjusted value.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    ''' <summary>
    ''' Filled by BustCupAdjustment. The front routines add twice this value to FArmDepth.Y, so 0.25
    ''' moves the underarm by 0.5, and the same value goes to DrawBustPt and the neckline calls.
    ''' </summary>
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim FLDartPoint As Point2d = New Point2d
    ''' <summary>
    ''' Mirrored points for the second half of overlapped, pinafore and one-shoulder styles. They
    ''' hold meaningful values only after CalculateFrontRightSidePoints or
    ''' CalculateBackLeftSidePoints has run in the same routine.
    ''' </summary>
    Dim RNeckPt As Point2d = New Point2d
    Dim RShoulderPt As Point2d = New Point2d
    Dim RArmscyeTop As Point2d = New Point2d
    Dim RArmscyeBottom As Point2d = New Point2d
    Dim RShoulderLeft As Point2d = New Point2d
    Dim RShoulderRight As Point2d = New Point2d
    Dim RFSideWaist As Point2d = New Point2d
    Dim RFArmDepth As Point2d = New Point2d
    Dim RBSideWaist As Point2d = New Point2d
    Dim RBArmDepth As Point2d = New Point2d
    Dim RFUDartPoint As Point2d = New Point2d
    Dim RUarmMid As Point2d = New Point2d
    Dim RLArmMid As Point2d = New Point2d
    Dim RSideTop As Point2d = New Point2d
    Dim RSideBottom As Point2d = New Point2d
    Dim RSideDartCenter As Point2d = New Point2d
    Dim RSideDartPt As Point2d = New Point2d
    Dim RFSideHip As Point2d = New Point2d
    Dim RFMidHip As Point2d = New Point2d
    Dim RFSideHem As Point2d = New Point2d
    Dim RFCenterHem As Point2d = New Point2d
    Dim RBSideHip As Point2d = New Point2d
    Dim RBMidHip As Point2d = New Point2d
    Dim RBSideHem As Point2d = New Point2d
    Dim RBCenterHem As Point2d = New Point2d

    ''' <summary>
    ''' Starts at -1 before the first GetLayer call and is never reset in this module, so each later
    ''' call passes on the current value.
    ''' </summary>
    Dim iLayerNum As Integer = -1

    ''' <summary>
    ''' Plain sari front on layer 100: computes the bust, waist and armhole points, then draws
    ''' neckline, shoulder, armhole, side seam, darts and empire waistline. It then labels the
    ''' piece, adds seams and optionally a belt.
    ''' </summary>
    Friend Sub SariFront()
        Try
            ' Forces the upper length style to Waist before any length or dart call runs,
            ' overriding whatever udtStyle held for this piece.
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate the Front Neck Points
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            ' Fills SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter and SideDartPt. The
            ' dart, angle, side seam and upper dart steps below all read these, so this call has
            ' to come first among the geometry steps.
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Receives SideBottom from the previous step together with FUDartPoint and FSideWaist.
            ' It runs before the elastic-waist increment, so the darts see FrontFinLength without
            ' the extra 1.
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' Taken after SideTop and SideBottom exist and before DrawNecklineFront, which needs
            ' the angle as its first argument.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The bust cup adjustment lowers the underarm after the darts were computed, e.g.
            ' BustAdj 0.25 adds 0.5 to FArmDepth.Y. The dart calls above therefore saw the
            ' unadjusted armhole depth, while the armhole and side seam below use the new one.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' Elastic waists get one extra unit of length, e.g. 14 becomes 15. The larger value
            ' flows into the neckline, waistline and belt calls below.
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If
            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Draw the upper front darts
            Select Case udtStyle.FDarts
                ' Only dart styles 4 to 7 run the shoulder-dart calculation. For every other
                ' style, ShoulderLeft, ShoulderRight, ArmscyeTop and ArmscyeBottom reach the
                ' drawing calls with the values they already held.
                Case 4 To 7
                    'Do the shoulder darts
                    Call modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, _
                                    ArmscyeTop, ArmscyeBottom)
            End Select

            ' For an extra full waist, the side waist takes the X of the side dart's lower point,
            ' so the seam below the dart runs straight in X. The global copy gdpFSideWaist is
            ' updated too, so modules reading it agree with this piece.
            If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
                FSideWaist.X = SideBottom.X
                gdpFSideWaist.X = FSideWaist.X
            End If

            'Reset the current X and Y during the function repeated the other side of the center front
            Call modMarkings.DrawBustPt(BustAdj)
            ' All points are final by now, so the shoulder line, armhole and side seam are drawn
            ' after the dart and bust adjustments rather than before them.
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' Both calls take SideTop and SideBottom, so the side seam is drawn in two segments
            ' with the side dart legs between them.
            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            Select Case udtStyle.FDarts
                ' Sari dart styles 19 and 20 use a fixed 0.25 dart width. Before the darts are
                ' drawn from FUDartPoint toward ArmscyeTop and LArmMid, gdFArmBot and gdFArmLength
                ' each lose twice that width, 0.5.
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    gdFArmBot = gdFArmBot - (dDartWidth * 2)
                    gdFArmLength = gdFArmLength - (dDartWidth * 2)
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dDartWidth)
            End Select

            ' Closes the piece along the empire waistline at FrontFinLength, which already
            ' includes any elastic allowance.
            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)

            ' Label anchor 3 units to the negative X side at underarm level. gsPieceName must be
            ' set before DrawStyleText because that call takes no name argument and reads the
            ' global.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            ' Seam allowances go onto layer 100 only when SeamAll is positive; zero or a negative
            ' value leaves the piece without seams.
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            ' Belted styles add a front belt sized from the same final front length.
            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            ' Any exception ends the piece at the failing step. The method name from reflection is
            ' passed so the error report names this routine.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of SariFront on layer 104: builds the back armhole depth and side waist,
    ''' then draws neckline, shoulder, armhole, side seam and waistline. It labels the piece, adds
    ''' seams and shifts it clear of the front, recording the shift. There is no Try block, so
    ''' exceptions reach the caller.
    ''' </summary>
    Friend Sub SariBack()
        ' Resets the back side flag to 0 before drawing, because the overlapped and pinafore backs
        ' leave it at 1.
        giBBodySide = 0
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Calculate the Back Neck Points
        modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2
        ' The back chest is measured in from the center back line at X = -gdBodyWidth: gdBodyWidth
        ' 10 and BChest 4.5 give X -5.5. Y starts at Depth, and the point is then handed to the
        ' dart and arm depth calculations below.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The back darts use this preliminary armhole depth and the unadjusted BackFinLength, and
        ' they fill BSideWaist. With no back torso darts, the next line resets BSideWaist.X to the
        ' back waist plus the empire dart width from center back: 10, 3.5 and 0.5 give -6.
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        'Fix the sheath only has one back torso dart
        If udtStyle.NumBTorsoDarts = 0 Then BSideWaist.X = -(gdBodyWidth - (BWaist + gdEmpireBDartWidth))
        ' Elastic back waists get one extra unit of length, which the neckline, waistline and belt
        ' calls below read.
        If udtStyle.BWaistStyle = Waistlines.ElasticWaist Then
            BackFinLength = BackFinLength + 1
        End If
        ' Takes the front side seam length from the global, so the back side seam is computed from
        ' whichever front routine last set gdFSideseamLength.
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' An extra full waist puts the side waist straight below the underarm point by copying its
        ' X, and the global copy is updated to match.
        If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        ' The global side waist gets both coordinates here, whatever the fit, so later modules
        ' read the final back side waist.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        'Draw the Neckline
        Call modNecklines.DrawNecklineBack(BackFinLength, 104, colUBack)
        'We can offset the pieces from the current side
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        ' The back neck and shoulder points are copied from the gdp globals after DrawNecklineBack
        ' has run. ShoulderPt is the same field the front routines use, so it now holds the back
        ' shoulder.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'Calculate Back Neck Shoulder Point

        Call DrawBackShoulderLine(BNeckPt, ShoulderPt)
        ' CalcBackArmhole fills UarmMid, ArmscyeTop, LArmMid and ArmscyeBottom from the shoulder
        ' and armhole depth. DrawBackArmhole draws through those points, so the calculation must
        ' come first.
        Call modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        ' Straight side seam from the back underarm point to the back side waist.
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        'Draw the Back Waistline
        Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)

        ' Label anchor 1 unit to the negative X side of ArmscyeTop at armhole depth level; backs
        ' use the plain DrawText rather than the style text call.
        dpP0.X = ArmscyeTop.X - 1
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        ' GetSeparatePiecesBackOffset fills dpP0 with the back's shift, and SeparatePieces moves
        ' layer 104 by it. The X is then stored in gdSloperXOffset and gdBackXOffset so other code
        ' can read the applied shift. The belt is drawn only after the move.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
        If udtStyle.BeltedFront = True Then
            Call modPeplumStyles.SariBeltBack(BackFinLength)
        End If

    End Sub

    ''' <summary>
    ''' Front variant without the center front neck point fetch, the shoulder-dart branch and the
    ''' extra-full-waist side adjustment. Otherwise it runs SariFront's steps in the same order and
    ''' places its label relative to the shoulder point.
    ''' </summary>
    Friend Sub SariMultipleDartsFront()
        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            ' Fills the side dart and underarm points that the empire dart call, the angle and the
            ' side seam drawing below rely on.
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Bust adjustment applied after the darts, so only the armhole and side seam see the
            ' lowered underarm.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' Elastic waists again get one extra unit of length before the neckline and waistline
            ' are drawn.
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If
            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Draw the Front Shoulder Line
            Call modMarkings.DrawBustPt(BustAdj)
            ' No CalcUpperFrontDarts step runs in this routine, so ShoulderLeft and ShoulderRight
            ' keep the values an earlier routine left in them.
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)


            ' Same fixed 0.25 sari darts as SariFront, with the armhole length globals reduced by
            ' 0.5 before drawing.
            Select Case udtStyle.FDarts
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    gdFArmBot = gdFArmBot - (dDartWidth * 2)
                    gdFArmLength = gdFArmLength - (dDartWidth * 2)
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dDartWidth)
            End Select


            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)

            ' Label at the shoulder X plus 2 and Depth plus 2: a shoulder X of 5 and Depth of 10
            ' give (7, 12).
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back for the waist-dart style, following SariBack's sequence with these differences. There
    ''' is no elastic length increment or extra-full-waist step, the no-dart side waist comes from
    ''' BWaist alone, NeckPt rather than BNeckPt holds the back neck point, and the back waist is
    ''' published in gdBWaistLength.
    ''' </summary>
    Friend Sub SariWaistDartsBack()
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' Without back torso darts, the following line sets the side waist X from BWaist alone,
        ' with no dart width added: gdBodyWidth 10 and BWaist 3.5 give -6.5.
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        'Fix the sheath only has one back torso dart
        If udtStyle.NumBTorsoDarts = 0 Then BSideWaist.X = -(gdBodyWidth - BWaist)
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        'Draw the Neckline
        Call modNecklines.DrawNecklineBack(BackFinLength, 104, colUBack)
        'We can offset the pieces from the current side
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' NeckPt is the field the front routines use for the front neck point, so after this
        ' routine it holds the back neck point instead.
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'Calculate Back Neck Shoulder Point

        Call DrawBackShoulderLine(NeckPt, ShoulderPt)
        Call modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call modArmholeCalculations.DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        'Draw the Back Waistline
        Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)
        ' Publishes the back waist measurement once the waistline is drawn.
        gdBWaistLength = BWaist

        ' Label 3 units in from the center back line (gdBodyWidth 10 gives X -7) and 2 below
        ' Depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
        If udtStyle.BeltedFront = True Then Call modPeplumStyles.SariBeltBack(BackFinLength)

    End Sub

    ''' <summary>
    ''' Front variant that keeps the shoulder-dart branch but skips the center front neck point, the
    ''' elastic increment, the extra-full-waist adjustment, the sari darts and the belt.
    ''' </summary>
    Friend Sub SariWaistDartsFront()
        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The bust adjustment is applied here, but no elastic increment follows, so
            ' FrontFinLength stays as GetDressWaistLength returned it.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Draw the upper front darts
            Select Case udtStyle.FDarts
                ' As in SariFront, only dart styles 4 to 7 recompute the shoulder and armscye
                ' points before the shoulder line is drawn.
                Case 4 To 7
                    'Do the shoulder darts
                    Call modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, _
                                    ArmscyeTop, ArmscyeBottom)
            End Select
            'Reset the current X and Y during the function repeated the other side of the center front
            Call modMarkings.DrawBustPt(BustAdj)
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' The side dart legs from CalcSheathSideBustDart sit between the two side seam
            ' segments drawn just before.
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)


            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)

            ' Label at the shoulder X plus 2 and Depth plus 2, the same spot as the multiple-dart
            ' front.
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overlapped front. It draws the primary half like SariFront, mirrors its points across X = 0,
    ''' and then with giFBodySide set to 1 draws a second neckline, a half-length opposite shoulder
    ''' and an arc from the side waist to that shoulder. It does not force ULength to Waist and
    ''' leaves giFBodySide at 1.
    ''' </summary>
    Friend Sub SariOverlappedFront()
        'Sari Overlapped Front Top Body

        Try
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate the Front Neck Points
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' CalcSariFrontSideWaist takes the place of CalcEmpireFrontDarts in this style. It
            ' receives SideBottom, FArmDepth, the front length and FWaist, but not the hip
            ' measurement.
            Call modDartCalculations.CalcSariFrontSideWaist(SideBottom, FArmDepth, FrontFinLength, FWaist, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Bust adjustment on the underarm after the side waist was placed, as in the other
            ' fronts.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Draw the upper front darts
            Select Case udtStyle.FDarts
                Case 4 To 7
                    'Do the shoulder darts
                    Call modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, _
                                    ArmscyeTop, ArmscyeBottom)
            End Select

            ' For an extra full waist with no front darts, the side waist X follows the underarm
            ' point; with darts it follows the side dart's lower point.
            ' CalculateFrontRightSidePoints applies its own rule again right after.
            If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
                If udtStyle.FDarts = 0 Then
                    FSideWaist.X = FArmDepth.X
                Else
                    FSideWaist.X = SideBottom.X
                End If

                gdpFSideWaist.X = FSideWaist.X
            End If

            'Right Side Points
            Call CalculateFrontRightSidePoints()
            'Reset the current X and Y during the function repeated the other side of the center front
            Call modMarkings.DrawBustPt(BustAdj)
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' The side flag switches to 1 before DrawNecklineFront is repeated with the same
            ' arguments, and it is not reset before the routine ends.
            giFBodySide = 1
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            ' LocateMid writes its result into RShoulderPt itself, so the mirrored shoulder
            ' becomes the midpoint between RNeckPt and its old position: X 3 and 8 give 5.5. The
            ' line drawn next is half the full shoulder.
            Call modCalculations.LocateMid(RNeckPt, RShoulderPt, RShoulderPt)
            Call modFunctionCalls.AddLineBP(RNeckPt, RShoulderPt)
            ' Arc helper 0.25 less in Y than the shortened shoulder end. The arc then runs from
            ' the primary side waist across to that shoulder.
            dpP0.X = RShoulderPt.X
            dpP0.Y = RShoulderPt.Y - 0.25
            Call modFunctionCalls.AddArcBP(FSideWaist, dpP0, RShoulderPt)

            ' Label 3 units to the negative X side at underarm level, as in SariFront.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overlapped back. It draws the primary back like SariBack without the elastic increment, then
    ''' with giBBodySide 1 mirrors the points about X = -gdBodyWidth. It then draws a curve from the
    ''' center back neck to the mirrored neck, a half-length mirrored shoulder and an arc from the
    ''' side waist up to it, and leaves the flag at 1.
    ''' </summary>
    Friend Sub SariOverlappedBack()
        giBBodySide = 0
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Calculate the Back Neck Points
        modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' The arm depth is settled before the extra-full-waist step copies its X into the side
        ' waist.
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        'Draw the Neckline
        Call modNecklines.DrawNecklineBack(BackFinLength, 104, colUBack)
        'We can offset the pieces from the current side
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call DrawBackShoulderLine(BNeckPt, ShoulderPt)
        Call modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        ' Publishes the back waist measurement before the mirrored half is built.
        gdBWaistLength = BWaist
        giBBodySide = 1
        ' CalculateBackLeftSidePoints reads BNeckPt, ShoulderPt, ArmscyeTop, UarmMid, LArmMid,
        ' BChest and gdpBSideWaist, so it has to follow the neck, shoulder and armhole steps
        ' above.
        CalculateBackLeftSidePoints()

        ' Helper point 0.5 toward negative X from the center back neck, shaping the curve across
        ' to the mirrored neck point.
        dpP0.X = CbNeckPt.X - 0.5
        dpP0.Y = CbNeckPt.Y
        Call modFunctionCalls.AddArcBP(CbNeckPt, dpP0, RNeckPt)

        ' Here LocateMid writes into RShoulderRight, so RShoulderPt keeps the full mirrored
        ' shoulder while the drawn shoulder ends halfway along it.
        Call modCalculations.LocateMid(RNeckPt, RShoulderPt, RShoulderRight)
        Call modFunctionCalls.AddLineBP(RNeckPt, RShoulderRight)
        dpP0.X = RShoulderRight.X
        dpP0.Y = RShoulderRight.Y - 0.25
        Call modFunctionCalls.AddArcBP(BSideWaist, dpP0, RShoulderRight)

        ' Label 3 units in from the center back line and 2 below Depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Pinafore front. It computes neckline and shoulder points without drawing a neckline and
    ''' draws the primary side seam and darts. With giFBodySide 1 it then adds an arc from the
    ''' underarm to the mirrored neck, a half-length mirrored shoulder, an arc from the side waist
    ''' to it, and a band set back by twice the button width along both arcs.
    ''' </summary>
    Friend Sub SariPinaforeFront()
        'Sari Pinafore East Wall
        Try
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' CalcNeckline and CalcNeckShoulderPoints replace DrawNecklineFront here, so this
            ' piece gets no drawn neckline curve.
            Call modNecklineCalculations.CalcNeckline()
            Call modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
            'Calculate the Front Neck Points
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The side waist comes from CalcSariFrontSideWaist, as in the overlapped front, with
            ' no hip input.
            Call modDartCalculations.CalcSariFrontSideWaist(SideBottom, FArmDepth, FrontFinLength, FWaist, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Extra full waist: with no front darts the side waist follows the underarm X,
            ' otherwise the side dart's lower X, and the global copy is updated.
            If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
                If udtStyle.FDarts = 0 Then
                    FSideWaist.X = FArmDepth.X
                Else
                    FSideWaist.X = SideBottom.X
                End If
                gdpFSideWaist.X = FSideWaist.X
            End If
            'Right Side Points
            Call CalculateFrontRightSidePoints()
            'Reset the current X and Y during the function repeated the other side of the center front
            Call modMarkings.DrawBustPt(BustAdj)
            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            giFBodySide = 1
            ' Helper point 0.25 past the underarm in X; the arc runs from the underarm up to the
            ' mirrored neck point.
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y

            'Draw the Right Shoulder
            Call modFunctionCalls.AddArcBP(FArmDepth, dpP1, RNeckPt)
            ' The midpoint is written back into RShoulderPt, so the mirrored shoulder is halved
            ' before DrawMarkings and the arc below use it.
            Call modCalculations.LocateMid(RNeckPt, RShoulderPt, RShoulderPt)
            Call modMarkings.DrawMarkings(RNeckPt, RShoulderPt)

            ' Helper point 0.25 less in Y than the shortened shoulder for the arc from the side
            ' waist.
            dpP0.X = RShoulderPt.X
            dpP0.Y = RShoulderPt.Y - 0.25
            Call modFunctionCalls.AddArcBP(FSideWaist, dpP0, RShoulderPt)

            ' dpP1 is reused as a helper 0.25 from CfNeckPt. LocatePtArc places P0 on the arc from
            ' RNeckPt to CfNeckPt and P1 on the arc from RShoulderPt to FSideWaist, each at
            ' -(ButtonWidth * 2): a ButtonWidth of 0.5 gives -1.
            dpP1.X = CfNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y
            Call modFunctionCalls.LocatePtArc(RNeckPt, dpP1, CfNeckPt, -(udtSetting.ButtonWidth * 2), P0)
            Call modFunctionCalls.LocatePtArc(RShoulderPt, dpP0, FSideWaist, -(udtSetting.ButtonWidth * 2), P1)
            ' These three lines close the band: one from the neck end to P0, one from the shoulder
            ' end to P1, and one joining P0 and P1.
            Call modFunctionCalls.AddLineBP(RNeckPt, P0)

            Call modFunctionCalls.AddLineBP(RShoulderPt, P1)
            Call modFunctionCalls.AddLineBP(P0, P1)

            ' Label 3 units to the negative X side at underarm level.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Pinafore back. No neckline or armhole curve is drawn. The armhole points are computed only
    ''' to feed the mirror step, which gives the side seam, an arc from the underarm to the mirrored
    ''' neck, a half-length mirrored shoulder and an arc from the side waist to it. giBBodySide is
    ''' left at 1 and there is no Try block.
    ''' </summary>
    Friend Sub SariPinaforeBack()
        'Sari Pinafore
        giBBodySide = 0
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Calculate the Back Neck Points
        modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        'We can offset the pieces from the current side
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' CalcBackArmhole runs only for its outputs: ArmscyeTop, UarmMid and LArmMid feed
        ' CalculateBackLeftSidePoints below.
        Call modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        gdBWaistLength = BWaist
        giBBodySide = 1
        CalculateBackLeftSidePoints()
        ' Helper 0.5 toward negative X from the underarm; the arc runs from the primary underarm
        ' across center back to the mirrored neck point.
        dpP0.X = BArmDepth.X - 0.5
        dpP0.Y = BArmDepth.Y
        'Draw Right Armhole Point
        Call modFunctionCalls.AddArcBP(BArmDepth, dpP0, RNeckPt)
        ' The midpoint goes into RShoulderRight, so the drawn mirrored shoulder is half of the
        ' RNeckPt to RShoulderPt distance.
        Call modCalculations.LocateMid(RNeckPt, RShoulderPt, RShoulderRight)
        Call modFunctionCalls.AddLineBP(RNeckPt, RShoulderRight)
        dpP0.X = RShoulderRight.X
        dpP0.Y = RShoulderRight.Y - 0.25
        Call modFunctionCalls.AddArcBP(BSideWaist, dpP0, RShoulderRight)
        dpP0.X = -(gdBodyWidth - 3)
        ' Label 3 in from the center back line and 2 less in Y than the armhole depth.
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Off-shoulder front on layer 100. It uses its own neckline routine and computes its armhole
    ''' points directly instead of through CalcFrontArmhole. It then draws the side seam, darts and
    ''' waistline, labels and seams the piece, and adds the optional belt.
    ''' </summary>
    Friend Sub SariOffShoulderFront()
        'Sari Off Shoulder North Wall
        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            ' Layer 100 and the front color are selected directly, since this routine never calls
            ' GetLayer.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The side flag is reset to 0 because the overlapped and pinafore fronts leave it at
            ' 1.
            giFBodySide = 0
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If
            ' CalcEmpireFrontDarts runs a second time after the elastic increment, so for elastic
            ' waists the darts and FSideWaist match the longer FrontFinLength. Without elastic,
            ' the second call repeats the first with the same length.
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            'Draw the Neckline
            Call modNecklineCalculations.CalcNeckline()
            Call modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
            ' FrontOffShoulderNeckline receives NeckPt and ShoulderPt. The shoulder length, arc
            ' and armhole steps below read both points after this call.
            Call modNecklineShapesFront.FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength, 100, colUFront)

            ' ArmscyeTop X is 0.375 beyond the global front shoulder X, less FChestWidth. Its Y is
            ' halfway from Depth to Cf plus FChestLevel and twice BustAdj: Cf 15, Depth 10, level
            ' 0 and BustAdj 0.25 give 12.5 + 0.5 = 13.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = (((udtMeas.Cf - Depth) / 2) + Depth) + udtSetting.FChestLevel + (BustAdj * 2)
            ' UarmMid is placed 0.25 from ShoulderPt toward ArmscyeTop and then nudged 0.05 toward
            ' negative Y, as the helper for the upper armhole curve.
            Call Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y = UarmMid.Y - 0.05
            ' Lower armhole helper 0.25 past the underarm in X at the same Y.
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            ' Publishes the neck-to-shoulder distance of this neckline in gdFShLth.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call modMarkings.DrawBustPt(BustAdj)
            ' P2 is placed 0.25 from ShoulderPt toward the global shoulder point and moved 0.05 in
            ' Y. The arc from NeckPt to ShoulderPt passes through it.
            Call Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            P2.Y = P2.Y + 0.05
            Call modFunctionCalls.AddArcBP(NeckPt, P2, ShoulderPt)
            Call modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            Call modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)

            ' The side waist Y is forced to the final front length, including any elastic
            ' increment, before the side seam is drawn.
            FSideWaist.Y = FrontFinLength
            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' Sari darts 19 and 20 use the armscye points computed above and reduce the armhole
            ' length globals by 0.5.
            Select Case udtStyle.FDarts
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    gdFArmBot = gdFArmBot - (dDartWidth * 2)
                    gdFArmLength = gdFArmLength - (dDartWidth * 2)
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dDartWidth)
            End Select

            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)

            ' Label 3 units past the underarm in X at the same Y.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If
            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Off-shoulder back on layer 104, built like SariBack except for the neckline and armhole. It
    ''' uses BackOffShoulderNeckline and computes the armhole points here from the global shoulder
    ''' point and the chest settings. Only gdBackXOffset records the shift, and there is no Try
    ''' block.
    ''' </summary>
    Friend Sub SariOffShoulderBack()
        'Sari Off Shoulder Back
        giBBodySide = 0
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' Without back torso darts, the next line sets the side waist X from BWaist alone:
        ' gdBodyWidth 10 and BWaist 3.5 give -6.5.
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        'Fix the sheath only has one back torso dart
        If udtStyle.NumBTorsoDarts = 0 Then BSideWaist.X = -(gdBodyWidth - BWaist)
        If udtStyle.BWaistStyle = Waistlines.ElasticWaist Then
            BackFinLength = BackFinLength + 1
        End If
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' The back off-shoulder neckline receives NeckPt and ShoulderPt; the arc below reads both
        ' after this call.
        Call modNecklineShapesBack.BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, 104, colUBack)
        'We can offset the pieces from the current side
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' This first UarmMid uses the shoulder X less 0.5 plus BChestWidth, and the shoulder Y
        ' less 0.75 plus BChestLevel less Armdrop. Only its X survives, feeding ArmscyeTop.X 0.01
        ' smaller, because UarmMid is placed again further down.
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X - 0.01
        ' ArmscyeTop Y is halfway between the shoulder Y and the armhole depth Y, plus
        ' BChestLevel: shoulder Y 2, depth 10 and level 0 give 6.
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' P2 is placed 0.25 from ShoulderPt toward the global shoulder point and moved 0.05 in Y,
        ' shaping the neck-to-shoulder arc.
        Call Locate(ShoulderPt, gdpBShldPt, 0.25, P2)
        P2.Y = P2.Y + 0.05
        Call modFunctionCalls.AddArcBP(NeckPt, P2, ShoulderPt)
        ' UarmMid is placed again 0.25 from ShoulderPt toward ArmscyeTop and nudged 0.05,
        ' replacing the value set above.
        Call Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
        UarmMid.Y = UarmMid.Y - 0.05
        Call modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' Lower armhole helper directly at ArmscyeTop's X, 0.25 less in Y.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        Call modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)

        ' Label 2 in from the center back line at Depth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        ' Only gdBackXOffset records the shift; gdSloperXOffset keeps whatever value it already
        ' had.
        gdBackXOffset = dpP0.X
        If udtStyle.BeltedFront = True Then
            Call modPeplumStyles.SariBeltBack(BackFinLength)
        End If

    End Sub

    ''' <summary>
    ''' Sundress front. It forces a V neckline and sets the neck depth and underarm height straight
    ''' from the center front measurement. It then draws either a strap with V edges or a
    ''' quarter-circle neck edge, plus an extension line for wrap and cross closures, the side seam,
    ''' darts, waistline, seams, label and belt.
    ''' </summary>
    Friend Sub SariSundressFront()
        'Sari Sundress or Halter top (V-Neck) Front
        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If
            'Draw Front Neckline
            If udtStyle.FNeckline <> FNecklines.VNeck And udtStyle.FNeckline <> FNecklines.VNeckBand Then
                udtStyle.FNeckline = FNecklines.VNeck
            End If
            ' CfNeckPt is on X 0 at two thirds of Cf plus 0.5 plus FNeckDepth: Cf 15 and depth 1
            ' give 11.5. FArmDepth.Y is then overwritten with two thirds of Cf less Armdrop, with
            ' no bust adjustment.
            CfNeckPt.X = 0
            CfNeckPt.Y = ((udtMeas.Cf / 3) * 2) + 0.5 + udtSetting.FNeckDepth
            FArmDepth.Y = (udtMeas.Cf / 3) * 2 - udtSetting.Armdrop
            Call modNecklineCalculations.GetExtensions(FExtension, BExtension)
            ' The center front closure is drawn from CfNeckPt with the front extension, then layer
            ' 100 and the front color are selected again before the remaining lines.
            Call modNecklineClosuresFront.DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call modMarkings.DrawBustPt(BustAdj)

            Select Case udtStyle.FNeckline
                Case FNecklines.VNeck
                    ' Strap corners centered 1 unit toward negative X from FUDartPoint, StrapWidth
                    ' apart, 2 beyond the neck Y: FUDartPoint.X 4 and StrapWidth 1 give X 3.5 and
                    ' 2.5.
                    dpP0.X = FUDartPoint.X - 1 + (udtSetting.StrapWidth / 2)
                    dpP0.Y = CfNeckPt.Y + 2
                    dpP1.X = FUDartPoint.X - 1 - (udtSetting.StrapWidth / 2)
                    dpP1.Y = CfNeckPt.Y + 2
                    ' Three lines: the strap end between the corners, the neck edge from CfNeckPt
                    ' to one corner, and the armhole edge from the other corner to the underarm.
                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Call modFunctionCalls.AddLineBP(CfNeckPt, dpP0)
                    Call modFunctionCalls.AddLineBP(dpP1, FArmDepth)
                Case Else
                    'Add Quarter circle from Neck to Armhole
                    dpP1.X = CfNeckPt.X - 0.25
                    dpP1.Y = CfNeckPt.Y
                    Call modFunctionCalls.AddArcBP(CfNeckPt, dpP1, FArmDepth)
            End Select

            Select Case udtStyle.UClosure
                ' Wrap and cross closures get a line at neck level from CfNeckPt out to X =
                ' FExtension.
                Case ClosureTypes.WrapClosure, ClosureTypes.CrossClosure
                    'Add Hemline to Shift
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y
                    Call modFunctionCalls.AddLineBP(CfNeckPt, dpP1)
            End Select

            ' SideTop and SideBottom still hold the side dart from CalcSheathSideBustDart. NeckPt
            ' and the shoulder and armscye points passed to DrawFrontUpperDarts are not assigned
            ' in this routine.
            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' The sari darts here do not reduce gdFArmBot or gdFArmLength. ArmscyeTop and LArmMid
            ' carry values from earlier routines.
            Select Case udtStyle.FDarts
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dDartWidth)
            End Select
            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            ' Seams are added before this label, which sits 4 units to the negative X side at
            ' underarm level.
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sundress back on layer 104, inside a Try like the fronts. The chest is 0.5 narrower than
    ''' SariBack's, and the center back neck sits at underarm level. It draws the alternate center
    ''' back closure, a straight top edge, the side seam and the waistline before labelling,
    ''' shifting and belting.
    ''' </summary>
    Friend Sub SariSundressBack()
        Try
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            ' The chest point is 0.5 closer to center back than in SariBack: gdBodyWidth 10 and
            ' BChest 4.5 give -6 instead of -5.5.
            BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
            BArmDepth.Y = Depth
            ' The center back neck is set here and again after CalcBackArmDepth, so the second
            ' assignment picks up the armhole depth Y as it stands after that call.
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y

            Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
            Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            If udtStyle.BWaistStyle = Waistlines.ElasticWaist Then
                BackFinLength = BackFinLength + 1
            End If
            'Calculate the Back Neck Points
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y
            Call modNecklineCalculations.GetExtensions(FExtension, BExtension)
            ' The closure runs from CbNeckPt with the final BackFinLength and BExtension. Layer
            ' 104 and the back color are then selected again for the lines that follow.
            Call modNecklineClosuresBack.DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            ' Straight top edge from the underarm to the center back line at the same Y.
            dpP1.X = -gdBodyWidth
            dpP1.Y = BArmDepth.Y
            Call modFunctionCalls.AddLineBP(BArmDepth, dpP1)
            ' An extra full waist copies the underarm X into the side waist and its global copy
            ' before the side seam is drawn.
            If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
                BSideWaist.X = BArmDepth.X
                gdpBSideWaist.X = BSideWaist.X
            End If

            Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
            Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(104, colUBack, True)
            End If


            ' Label 1 in from the center back line at underarm level.
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call modText.DrawText(dpP0, 104)

            modMarkings.GetSeparatePiecesBackOffset(dpP0)
            modMarkings.SeparatePieces(104, dpP0)

            ' Only gdBackXOffset records the shift, as in the off-shoulder back.
            gdBackXOffset = dpP0.X
            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltBack(BackFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Halter front. The shoulder is cut to a 1.5 strap at the neck, and the armhole becomes an arc
    ''' from a lowered underarm to the strap end. SideDartAngle is recomputed here before
    ''' DrawNecklineFront uses it.
    ''' </summary>
    Friend Sub SariHalterFront()
        'Sari Halter Top (V-Neck) Front
        Try
            ' Forces the waist length style before any length call, as the other fronts do.
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Unlike SariFront, the bust adjustment is applied before CalcEmpireFrontDarts, so the
            ' empire dart call sees the lowered underarm.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If
            ' The angle comes from the side dart points and is needed by the neckline call right
            ' after.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            ' Neck and shoulder start from the globals left by DrawNecklineFront and are then
            ' passed to CalcFrontShoulderPt.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'Draw the upper front darts
            Call modMarkings.DrawBustPt(BustAdj)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Calculate one half of the neck shoulder line
            Call modCalculations.Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
            ' The Locate before this line writes back into ShoulderPt. Every later use of
            ' ShoulderPt, including the sari darts, therefore gets the strap end rather than the
            ' full shoulder.
            Call modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
            'Draw Quarter Circle from Shoulder
            Call modCalculations.Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            ' After the Locate above moves the underarm 0.5 toward the side waist, its X grows by
            ' a further 0.5.
            FArmDepth.X = FArmDepth.X + 0.5
            ' Arc helper 0.25 in X and 0.1 in Y from the moved underarm; the armhole arc runs from
            ' there to the strap end.
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y + 0.1
            Call modFunctionCalls.AddArcBP(FArmDepth, LArmMid, ShoulderPt)
            ' The upper darts are drawn before the side seam here; both use the moved underarm
            ' point.
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            Select Case udtStyle.FDarts
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    gdFArmBot = gdFArmBot - (dDartWidth * 2)
                    gdFArmLength = gdFArmLength - (dDartWidth * 2)
                    ' ShoulderPt, now the strap end, is passed where the other fronts pass
                    ' ArmscyeTop.
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ShoulderPt, LArmMid, FArmDepth, dDartWidth)
            End Select
            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)

            ' Label 3 beyond the bust dart point in Y.
            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y + 3
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Halter back on layer 104 with no Try block, built like the sundress back. It refetches the
    ''' fin lengths from GetEmpireFinLength after the darts, selects its layer before drawing the
    ''' closure, and publishes gdBWaistLength.
    ''' </summary>
    Friend Sub SariHalterBack()
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        ' Extensions are fetched up front because the center back closure below needs BExtension.
        Call modNecklineCalculations.GetExtensions(FExtension, BExtension)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2

        ' Chest point 0.5 closer to center back than SariBack's: gdBodyWidth 10 and BChest 4.5
        ' give -6.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' CalcEmpireBackDarts has already used the GetDressWaistLength value. From here on, the
        ' elastic increment, closure, waistline and belt use the lengths GetEmpireFinLength
        ' returns.
        modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        If udtStyle.BWaistStyle = Waistlines.ElasticWaist Then
            BackFinLength = BackFinLength + 1
        End If
        'Calculate the Back Neck Points
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call modNecklineClosuresBack.DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)
        dpP1.X = -gdBodyWidth
        dpP1.Y = BArmDepth.Y
        ' Straight top edge from the underarm to center back at the same Y.
        Call modFunctionCalls.AddLineBP(BArmDepth, dpP1)
        If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)
        gdBWaistLength = BWaist
        ' Label 2 in from the center back line, 1 less in Y than the armhole depth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X
        If udtStyle.BeltedFront = True Then
            Call modPeplumStyles.SariBeltBack(BackFinLength)
        End If
    End Sub

    ''' <summary>
    ''' One-shoulder front. It draws the full primary half like SariFront. Then, with giFBodySide 1,
    ''' it adds a neckline arc from NeckPt across to the mirrored underarm, the mirrored side seam
    ''' and darts, and a second waistline. Finally it resets the flag and mirrors gdpEmpireFRDart.X
    ''' before the optional belt.
    ''' </summary>
    Friend Sub SariOneShoulderFront()
        'Sari One Shoulder
        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Set a Flag to right side
            giFBodySide = 0
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            'Get the hips
            modDartCalculations.GetHip(FHip, BHip)
            'Calculate the Front Neck Points
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            ' Fills the side dart and underarm points used by the dart, angle and side seam steps
            ' below.
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Bust adjustment after the dart calculation, so only the armhole and side seam see
            ' it.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If
            'Draw the Neckline
            Call modNecklineCalculations.CalcNeckline()
            Call modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Draw the upper front darts
            Select Case udtStyle.FDarts
                Case 4 To 7
                    'Do the shoulder darts
                    Call modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, _
                                    ArmscyeTop, ArmscyeBottom)
            End Select

            ' An extra full waist puts the side waist at the side dart's lower X and updates the
            ' global copy. The mirror step called next then applies its own rule.
            If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
                FSideWaist.X = SideBottom.X
                gdpFSideWaist.X = FSideWaist.X
            End If

            'Right Side Points
            Call CalculateFrontRightSidePoints()
            'Reset the current X and Y during the function repeated the other side of the center front
            Call modMarkings.DrawBustPt(BustAdj)
            ' Shoulder line, armhole and side seam for the primary side are drawn after the
            ' mirrored points have been copied.
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modDressBodices.DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Call modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' First waistline, drawn while giFBodySide is still 0.
            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)


            ' The first sari dart pass reduces gdFArmBot and gdFArmLength by 0.5.
            Select Case udtStyle.FDarts
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    gdFArmBot = gdFArmBot - (dDartWidth * 2)
                    gdFArmLength = gdFArmLength - (dDartWidth * 2)
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dDartWidth)
            End Select

            ' The side flag switches to 1 for the mirrored half drawn below.
            giFBodySide = 1
            ' Helper 0.25 less in X and 0.05 more in Y than the mirrored underarm. The arc runs
            ' from the primary neck point across to that underarm, giving the asymmetric neckline.
            dpP0.X = RFArmDepth.X - 0.25
            dpP0.Y = RFArmDepth.Y + 0.05
            Call modFunctionCalls.AddArcBP(NeckPt, dpP0, RFArmDepth)
            ' Publishes the length of that neckline arc in gdFNeckLength.
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, RFArmDepth)
            Call modMarkings.DrawBustPt(BustAdj)

            ' Mirrored side seam from the R-prefixed points built by
            ' CalculateFrontRightSidePoints.
            Call modDressBodices.DrawDressFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            Select Case udtStyle.FDarts
                ' Mirrored upper darts are drawn only for front dart styles 1, 19 and 20.
                Case 1, 19, 20
                    Call modDrawBodiceDarts.DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            End Select

            Select Case udtStyle.FDarts
                Case 19, 20
                    'Sari Front Darts
                    dDartWidth = 0.25
                    ' The second sari dart call passes the unmirrored primary points while
                    ' giFBodySide is 1, and does not reduce the armhole length globals again.
                    Call modDrawBodiceDarts.DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dDartWidth)
            End Select
            ' Second waistline, drawn while giFBodySide is 1.
            Call modEmpireWaistlines.EmpireSariFrontWaistline(FrontFinLength)


            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            ' The flag returns to 0, and the right empire dart X is negated before the belt call,
            ' so 2 becomes -2.
            giFBodySide = 0
            gdpEmpireFRDart.X = -gdpEmpireFRDart.X
            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One-shoulder back. It draws the full primary back like SariBack. Then, with giBBodySide 1,
    ''' it adds an arc from the back neck to the mirrored underarm, the mirrored side seam and a
    ''' second waistline. Finally it resets the flag and mirrors gdpEmpireBLDart.X before the
    ''' optional belt.
    ''' </summary>
    Friend Sub SariOneShoulderBack()
        'Sari One Shoulder Back
        giBBodySide = 0
        'Get the waistlines
        modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
        'Cylinder Cone Points
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the front and back chest
        modDartCalculations.GetChest(FChest, BChest)
        'Get the waists
        modDartCalculations.GetWaist(FWaist, BWaist)
        'Get the hips
        modDartCalculations.GetHip(FHip, BHip)
        'Calculate the Back Neck Points
        modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
        'Calculate Front Shoulder Point
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The back darts fill BSideWaist from the preliminary armhole depth before the elastic
        ' increment.
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        If udtStyle.BWaistStyle = Waistlines.ElasticWaist Then
            BackFinLength = BackFinLength + 1
        End If
        ' The front side seam length is read from the global here, as in SariBack.
        Call modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        'We can offset the pieces from the current side
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' The back neck and shoulder are copied from the globals into BNeckPt and the shared
        ' ShoulderPt.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.Y = NeckPt.Y - 0.25
        ' Shoulder line, then armhole calculation before drawing, then the straight side seam.
        Call modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)
        Call modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        'Draw the Back Waistline
        Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)
        ' Publishes the back waist once the primary waistline is drawn.
        gdBWaistLength = BWaist

        'Right Neckline
        giBBodySide = 1
        ' giBBodySide is already 1 here. The mirror step reads the primary neck, shoulder, armhole
        ' and side waist points, so it follows them.
        CalculateBackLeftSidePoints()

        ' Helper 0.25 more in X and 0.05 more in Y than the mirrored underarm; the arc runs from
        ' the primary back neck to it.
        dpP0.X = RBArmDepth.X + 0.25
        dpP0.Y = RBArmDepth.Y + 0.05
        Call modFunctionCalls.AddArcBP(BNeckPt, dpP0, RBArmDepth)
        ' Publishes the length of the back neckline arc in gdBNeckLength.
        gdBNeckLength = LENGTHOFARC(BNeckPt, dpP0, RBArmDepth)

        ' Mirrored side seam, then a second waistline drawn while the flag is 1.
        Call modFunctionCalls.AddLineBP(RBArmDepth, RBSideWaist)
        Call modEmpireWaistlines.EmpireSariBackWaistline(BackFinLength)

        ' Label 3 in from the center back line at armhole depth level.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            'Add Seams
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
        giBBodySide = 0
        ' Mirrors the left empire back dart X about the center back line X = -gdBodyWidth by
        ' computing -(2 * gdBodyWidth - |X|): gdBodyWidth 10 and X -7 give -13.
        gdpEmpireBLDart.X = -(gdBodyWidth - System.Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
        If udtStyle.BeltedFront = True Then
            Call modPeplumStyles.SariBeltBack(BackFinLength)
        End If
    End Sub

    ''' <summary>
    ''' Katori single front on layers 100 and 102. It turns the waist points by the side dart angle,
    ''' builds a seam from the raglan mid-neck point down to the midpoint of the turned waist, and
    ''' draws it on both layers. The side front then gets shoulder, armhole and side seam, and the
    ''' front gets its Katori waistline, before labels, seams, a -4 shift of the side front and the
    ''' optional belt.
    ''' </summary>
    Friend Sub KatoriSingleFront()
        'Sari Katori Single Top Body
        Dim dpWaistLeftDartMid As Point2d = New Point2d
        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Point
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If

            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The global side waist is stored before FSideWaist is turned below, so gdpFSideWaist
            ' keeps the untuned side waist.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            ' WaistLeftDart is placed at the same distance from FUDartPoint as the left empire
            ' dart point, with the negated side dart angle passed to LinePt.
            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, WaistLeftDart)
            ' FSideWaist is replaced the same way, keeping its distance from FUDartPoint and using
            ' the same negated angle.
            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)
            ' The seam base is the midpoint of the turned left dart and side waist. P0 starts 3
            ' from it toward FSideWaist and is then replaced by a LinePt of length 3 with the
            ' negated gdRAngle.
            Call modCalculations.LocateMid(WaistLeftDart, FSideWaist, dpWaistLeftDartMid)
            Call modCalculations.Locate(dpWaistLeftDartMid, FSideWaist, 3, P0)
            Call modCalculations.LinePt(dpWaistLeftDartMid, P0, 3, -gdRAngle, P0)
            ' Locate is given -0.25 from P0 relative to the seam base; the resulting P1 is the
            ' helper for the seam arc.
            Call modCalculations.Locate(P0, dpWaistLeftDartMid, -0.25, P1)
            Call modMarkings.DrawBustPt(BustAdj)

            ' The seam arc and line are drawn first on the layer DrawNecklineFront left active,
            ' then again on layer 102, so the front and side front each carry their own copy.
            Call modFunctionCalls.AddArcBP(gdpRaglanFMidNeck, P1, P0)
            Call modFunctionCalls.AddLineBP(dpWaistLeftDartMid, P0)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            Call modFunctionCalls.AddArcBP(gdpRaglanFMidNeck, P1, P0)
            Call modFunctionCalls.AddLineBP(dpWaistLeftDartMid, P0)

            ' Shoulder, armhole and the straight side seam to the turned side waist go onto layer
            ' 102, the side front.
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            ' Back to layer 100 for the Katori waistline, which takes the seam base, the turned
            ' side waist and WaistLeftDart.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call modEmpireWaistlines.EmpireSariKatoriFrontWaistline(FrontFinLength, dpWaistLeftDartMid, FSideWaist, WaistLeftDart)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, 102)
            ' The side seam length stored here is the straight underarm-to-turned-waist distance,
            ' which the back routines read through CalcBackArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Seams go onto both layers when SeamAll is positive, each with its own color.
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(102, colUSFront, True)
            End If

            ' The side front on layer 102 is shifted 4 units toward negative X, clear of the
            ' front.
            dpP0.X = -4
            dpP0.Y = 0
            Call modMarkings.SeparatePieces(102, dpP0)

            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Katori double front, drawn over four layers: 101 upper front, 100 right front with closure,
    ''' 102 side front and 103 left front. Each layer is selected with its color before its lines.
    ''' The waist points are turned by the side dart angle as in the single Katori, and a 0.5-wide
    ''' shoulder dart is set on the center front line at bust level.
    ''' </summary>
    Friend Sub KatoriDoubleFront()
        'Sari Katori Double Top Body
        Dim dpWaistLeftDartMidPt, dpShoulderDartPt1, dpShoulderDartPt2 As Point2d
        dpWaistLeftDartMidPt = New Point2d
        dpShoulderDartPt1 = New Point2d
        dpShoulderDartPt2 = New Point2d

        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' The front extension is fetched for the center front closure drawn from the lower
            ' shoulder dart point.
            modNecklineCalculations.GetExtensions(FExtension, BExtension)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If

            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The global side waist is stored before FSideWaist is turned, as in the single
            ' Katori.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, WaistLeftDart)
            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)
            ' The right waist dart is taken unchanged from the global empire right dart; only the
            ' left dart and side waist are turned.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y


            Call modCalculations.LocateMid(WaistLeftDart, FSideWaist, dpWaistLeftDartMidPt)
            ' Here P0's distance from the seam base equals the left dart leg length rather than
            ' the fixed 3 of the single Katori.
            LegLength = LINELENGTH(WaistLeftDart, FUDartPoint)
            Call modCalculations.Locate(dpWaistLeftDartMidPt, FSideWaist, LegLength, P0)
            Call modCalculations.LinePt(dpWaistLeftDartMidPt, P0, LegLength, -gdRAngle, P0)
            Call modCalculations.Locate(P0, dpWaistLeftDartMidPt, -0.25, P1)
            ' SideTop is reused as a construction point -0.5 from P0 relative to the seam base, so
            ' it no longer holds the side dart top.
            Call modCalculations.Locate(P0, dpWaistLeftDartMidPt, -0.5, SideTop)
            ' P2 is placed 0.75 along the arc from P0 through P1 toward the raglan mid-neck point,
            ' as the helper for the upper front arc.
            Call modFunctionCalls.LocatePtArc(P0, P1, gdpRaglanFMidNeck, 0.75, P2)

            ' The two shoulder dart ends sit on CfNeckPt's X, 0.25 either side of the bust dart Y,
            ' 0.5 apart. CfNeckPt is not assigned in this routine.
            dpShoulderDartPt1.X = CfNeckPt.X
            dpShoulderDartPt1.Y = FUDartPoint.Y + 0.25
            dpShoulderDartPt2.X = CfNeckPt.X
            dpShoulderDartPt2.Y = FUDartPoint.Y - 0.25

            ' The center front waist point uses the final front length, after any elastic
            ' increment.
            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength

            ' Upper front, layer 101: bust mark, the arc from the raglan mid-neck to the
            ' construction point, and the two dart legs from the bust dart point.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            Call modMarkings.DrawBustPt(BustAdj)
            Call modFunctionCalls.AddArcBP(gdpRaglanFMidNeck, P2, SideTop)

            'Add Shoulder Dart
            Call modFunctionCalls.AddLineBP(FUDartPoint, dpShoulderDartPt1)
            Call modFunctionCalls.AddLineBP(FUDartPoint, SideTop)

            ' Right front, layer 100: the closure drawn from the lower shoulder dart end with the
            ' front extension, then the dart legs to it and to the right waist dart.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call modNecklineClosuresFront.DrawAlternateCenterFront(dpShoulderDartPt2, FrontFinLength, FExtension, 100, colUFront)
            Call modMarkings.DrawBustPt(BustAdj)

            Call modFunctionCalls.AddLineBP(FUDartPoint, dpShoulderDartPt2)
            Call modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)

            'Draw Left Rib
            Select Case udtStyle.FWaistStyle
                ' Elastic waists get a curved rib from the right waist dart to center front, using
                ' a helper 0.25 past the dart in X; other waists get a straight line.
                Case Is = Waistlines.ElasticWaist
                    'Add Left Rib
                    dpP0.X = WaistRightDart.X + 0.25
                    dpP0.Y = WaistRightDart.Y
                    Call modFunctionCalls.AddArcBP(WaistRightDart, dpP0, CfWaistPt)
                Case Else
                    Call modFunctionCalls.AddLineBP(CfWaistPt, WaistRightDart)
            End Select
            ' Side front, layer 102: seam arc, seam line, shoulder, armhole, side seam and the
            ' waist line back to the seam base.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            Call modFunctionCalls.AddArcBP(gdpRaglanFMidNeck, P1, P0)
            Call modFunctionCalls.AddLineBP(dpWaistLeftDartMidPt, P0)

            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            Call modFunctionCalls.AddLineBP(FSideWaist, dpWaistLeftDartMidPt)

            ' Left front, layer 103: circle at the bust dart point and the lines from it and the
            ' seam base to WaistLeftDart and P0.
            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            Call modMarkings.CircleMarking(FUDartPoint)

            Call modFunctionCalls.AddLineBP(FUDartPoint, WaistLeftDart)
            Call modFunctionCalls.AddLineBP(dpWaistLeftDartMidPt, WaistLeftDart)

            Call modFunctionCalls.AddLineBP(FUDartPoint, P0)
            Call modFunctionCalls.AddLineBP(dpWaistLeftDartMidPt, P0)

            ' Labels go onto the four layers, so gsPieceName is reset before each text call.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = dpShoulderDartPt2.Y - 1
            gsPieceName = "Right Front"
            Call modText.DrawStyleText(dpP0, 100)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 2
            gsPieceName = "Left Front"
            Call modText.DrawText(dpP0, 103)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Upper Front"
            Call modText.DrawText(dpP0, 101)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, 102)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Each of the four layers gets its own seam pass with its own color when SeamAll is
            ' positive.
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(102, colUSFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(103, colUSSFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(101, colUCFront, True)
            End If

            ' The pieces are pulled apart: side front by (-4, 0), left front by (-2, 0) and upper
            ' front by (2, 4).
            dpP0.X = -4
            dpP0.Y = 0
            Call modMarkings.SeparatePieces(102, dpP0)

            dpP0.X = -2
            dpP0.Y = 0
            Call modMarkings.SeparatePieces(103, dpP0)

            dpP0.X = 2
            dpP0.Y = 4
            Call modMarkings.SeparatePieces(101, dpP0)
            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Katori double front with a princess line over center. It builds the same turned waist, seam
    ''' base and shoulder dart as the double Katori. The construction points are then turned again
    ''' by the angle between the two waist darts to form a chest dart on the front layer, and there
    ''' is no separate left front layer.
    ''' </summary>
    Friend Sub KatoriDoubleCenterPrincessFront()
        'Sari Double Overcenter Princess
        Dim dpWaistLeftDartMidPt, dpShoulderDartPt1, dpShoulderDartPt2, dpChestDartPoint As Point2d
        dpWaistLeftDartMidPt = New Point2d
        dpShoulderDartPt1 = New Point2d
        dpShoulderDartPt2 = New Point2d
        dpChestDartPoint = New Point2d

        Dim pAngle As Double = 0

        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            modNecklineCalculations.GetExtensions(FExtension, BExtension)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            If udtStyle.FWaistStyle = Waistlines.ElasticWaist Then
                FrontFinLength = FrontFinLength + 1
            End If

            'Draw the Neckline
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            'Calculate Front Armhole Point
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            ' The right waist dart is copied from the global before the left dart and side waist
            ' are turned.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y

            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, WaistLeftDart)
            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)


            ' Seam base and P0, P1, SideTop and P2 are built exactly as in the double Katori.
            Call modCalculations.LocateMid(WaistLeftDart, FSideWaist, dpWaistLeftDartMidPt)
            LegLength = LINELENGTH(WaistLeftDart, FUDartPoint)
            Call modCalculations.Locate(dpWaistLeftDartMidPt, FSideWaist, LegLength, P0)
            Call modCalculations.LinePt(dpWaistLeftDartMidPt, P0, LegLength, -gdRAngle, P0)
            Call modCalculations.Locate(P0, dpWaistLeftDartMidPt, -0.25, P1)
            Call modCalculations.Locate(P0, dpWaistLeftDartMidPt, -0.5, SideTop)
            Call modFunctionCalls.LocatePtArc(P0, P1, gdpRaglanFMidNeck, 0.75, P2)

            dpShoulderDartPt1.X = CfNeckPt.X
            dpShoulderDartPt1.Y = FUDartPoint.Y + 0.25
            dpShoulderDartPt2.X = CfNeckPt.X
            dpShoulderDartPt2.Y = FUDartPoint.Y - 0.25

            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            Call modMarkings.DrawBustPt(BustAdj)
            Call modFunctionCalls.AddArcBP(gdpRaglanFMidNeck, P2, SideTop)

            'Add Shoulder Dart
            Call modFunctionCalls.AddLineBP(FUDartPoint, dpShoulderDartPt1)
            Call modFunctionCalls.AddLineBP(FUDartPoint, SideTop)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call modNecklineClosuresFront.DrawAlternateCenterFront(dpShoulderDartPt2, FrontFinLength, FExtension, 100, colUFront)
            ' pAngle is the angle at the bust dart point between the left and right waist darts.
            ' P2 is replaced by P0 turned through it at P0's distance, and the chest dart point is
            ' the seam base turned the same way.
            pAngle = CalcAngle(FUDartPoint, WaistLeftDart, WaistRightDart)
            LegLength = LINELENGTH(P0, FUDartPoint)
            Call LinePt(FUDartPoint, P0, LegLength, pAngle, P2)
            LegLength = LINELENGTH(dpWaistLeftDartMidPt, FUDartPoint)
            Call LinePt(FUDartPoint, dpWaistLeftDartMidPt, LegLength, pAngle, dpChestDartPoint)

            Call modMarkings.DrawBustPt(BustAdj)
            ' The princess seam on layer 100 runs from the bust dart point to the turned P0 and
            ' from there to the chest dart point.
            Call modFunctionCalls.AddLineBP(FUDartPoint, P2)
            Call modFunctionCalls.AddLineBP(dpChestDartPoint, P2)

            Call modFunctionCalls.AddLineBP(FUDartPoint, dpShoulderDartPt2)

            'Draw Left Rib
            Select Case udtStyle.FWaistStyle
                ' With elastic, a line runs from the chest dart point to the right waist dart,
                ' then a curved rib to center front with a 0.25 helper. Otherwise a single
                ' straight line joins center front and the chest dart point.
                Case Is = Waistlines.ElasticWaist
                    'Add Right Rib 
                    Call modFunctionCalls.AddLineBP(dpChestDartPoint, WaistRightDart)
                    dpP0.X = WaistRightDart.X + 0.25
                    dpP0.Y = WaistRightDart.Y
                    Call modFunctionCalls.AddArcBP(WaistRightDart, dpP0, CfWaistPt)
                Case Else
                    Call modFunctionCalls.AddLineBP(CfWaistPt, dpChestDartPoint)
            End Select
            ' Side front, layer 102: seam arc and line, then shoulder, armhole, side seam and the
            ' waist line to the seam base.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            Call modFunctionCalls.AddArcBP(gdpRaglanFMidNeck, P1, P0)
            Call modFunctionCalls.AddLineBP(dpWaistLeftDartMidPt, P0)


            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            Call modFunctionCalls.AddLineBP(FSideWaist, dpWaistLeftDartMidPt)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Front label placed 1 past the bust dart point in X and 1 less in Y than the lower
            ' shoulder dart end.
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = dpShoulderDartPt2.Y - 1
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Upper Front"
            Call modText.DrawText(dpP0, 101)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, 102)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Seams on the front, side front and upper front layers when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(102, colUSFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(101, colUCFront, True)
            End If

            ' The side front is shifted by (-4, 0) and the upper front by (2, 4).
            dpP0.X = -4
            dpP0.Y = 0
            Call modMarkings.SeparatePieces(102, dpP0)

            dpP0.X = 2
            dpP0.Y = 4
            Call modMarkings.SeparatePieces(101, dpP0)

            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Katori center front. The neckline and side front go onto layer 102, and a curved center seam
    ''' runs from halfway down the center front neck to the middle of the turned waist. That curve
    ''' is drawn on both the side front and front layers, and the front gets the Katori waistline,
    ''' labels, seams, belt and a (-2, 2) shift of the side front.
    ''' </summary>
    Friend Sub KatoriCenterFront()
        'Katori Center Front
        Dim dpCfNeckMid, dpCfWaistCenter As Point2d

        dpCfNeckMid = New Point2d
        dpCfWaistCenter = New Point2d

        Try
            udtStyle.ULength = modDrawMartiniWrap.ULength.Waist
            'Get the waistlines
            modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Cylinder Cone Points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Amount of Fullness for the different sizes
            modDartCalculations.BustCupAdjustment(BustAdj)
            'Get the front and back chest
            modDartCalculations.GetChest(FChest, BChest)
            'Get the waists
            modDartCalculations.GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            'Calculate the Front Neck Points
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            'Calculate Front Shoulder Point
            Depth = (udtMeas.Cf / 3) * 2
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' The side dart angle is taken before the neckline call, which needs it, and before
            ' the waist points are turned below.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' The fin lengths are refetched from GetEmpireFinLength, and no elastic increment
            ' follows in this routine.
            Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' The neckline is drawn on layer 102 in the side front color rather than on the front
            ' layer.
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 102, colUSFront)
            'We can offset the pieces from the current side
            modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            ' Midpoint between the center front neck and the point on the same X at bust dart Y:
            ' neck Y 11 and bust Y 15 give 13.
            dpP0.X = CfNeckPt.X
            dpP0.Y = FUDartPoint.Y
            Call modCalculations.LocateMid(CfNeckPt, dpP0, dpCfNeckMid)
            'Calculate Front Shoulder Point
            Call modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The global side waist is stored before FSideWaist is turned by the negated side dart
            ' angle.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, WaistLeftDart)
            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            Call modCalculations.LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)
            ' Waist end of the center seam: midpoint of the turned side waist and the turned left
            ' dart.
            Call modCalculations.LocateMid(FSideWaist, WaistLeftDart, dpCfWaistCenter)
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Draw the Front Shoulder Line
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' Straight side seam to the turned side waist, and its length is published for the
            ' back routines.
            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The center seam arc uses a helper 0.25 toward negative X from its neck end. It is
            ' drawn on the current layer and again after layer 100 is selected, so both pieces
            ' carry it.
            dpP0.X = dpCfNeckMid.X - 0.25
            dpP0.Y = dpCfNeckMid.Y
            Call modFunctionCalls.AddArcBP(dpCfNeckMid, dpP0, dpCfWaistCenter)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call modMarkings.DrawBustPt(BustAdj)
            dpP0.X = dpCfNeckMid.X - 0.25
            dpP0.Y = dpCfNeckMid.Y
            Call modFunctionCalls.AddArcBP(dpCfNeckMid, dpP0, dpCfWaistCenter)

            ' The Katori waistline takes the center seam's waist point, the turned side waist and
            ' the left dart.
            Call modEmpireWaistlines.EmpireSariKatoriFrontWaistline(FrontFinLength, dpCfWaistCenter, FSideWaist, WaistLeftDart)
            dpP0.X = ShoulderPt.X + 1
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, 102)
            dpP0.X = CfNeckPt.X - 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                'Add Seams
                modMarkings.AddSeams(102, colUSFront, True)
            End If

            If udtStyle.BeltedFront = True Then
                Call modPeplumStyles.SariBeltFront(FrontFinLength)
            End If

            ' The side front shift of (-2, 2) comes after the belt call.
            dpP0.X = -2
            dpP0.Y = 2
            Call modMarkings.SeparatePieces(102, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the primary front points across X = 0 by negating X and keeping Y, e.g. NeckPt (-3,
    ''' 2) gives RNeckPt (3, 2). It also adjusts the extra-full-waist side and republishes the side
    ''' seam length. The overlapped, pinafore and one-shoulder fronts call it once all primary
    ''' points are final.
    ''' </summary>
    Private Sub CalculateFrontRightSidePoints()
        'Calculate the side points
        Select Case udtStyle.WaistFit
            Case Is = WaistFit.ExtraFullWaist
                ' Extra full waist: dart styles 1 and 2 put the side waist at the side dart's
                ' lower X, and all other styles at the underarm X.
                If udtStyle.FDarts = 1 Or udtStyle.FDarts = 2 Then
                    FSideWaist.X = SideBottom.X
                Else
                    FSideWaist.X = FArmDepth.X
                End If
        End Select

        ' The side seam length is the two segments outside the side dart, underarm to SideTop plus
        ' SideBottom to side waist, so 2 and 3.5 give 5.5.
        gdFSideseamLength = (LINELENGTH(FArmDepth, SideTop) + LINELENGTH(SideBottom, FSideWaist))
        RNeckPt.X = -NeckPt.X
        RNeckPt.Y = NeckPt.Y
        RShoulderPt.X = -ShoulderPt.X
        RShoulderPt.Y = ShoulderPt.Y
        RArmscyeTop.X = -ArmscyeTop.X
        RArmscyeTop.Y = ArmscyeTop.Y
        RArmscyeBottom.X = -ArmscyeBottom.X
        RArmscyeBottom.Y = ArmscyeBottom.Y
        RFArmDepth.X = -FArmDepth.X
        RFArmDepth.Y = FArmDepth.Y
        ' The mirrored side waist takes FSideWaist as set by the Select above.
        RFSideWaist.X = -FSideWaist.X
        RFSideWaist.Y = FSideWaist.Y
        RFUDartPoint.X = -FUDartPoint.X
        RFUDartPoint.Y = FUDartPoint.Y
        RUarmMid.X = -UarmMid.X
        RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -LArmMid.X
        RLArmMid.Y = LArmMid.Y
        RSideTop.X = -SideTop.X
        RSideTop.Y = SideTop.Y
        RSideBottom.X = -SideBottom.X
        RSideBottom.Y = SideBottom.Y
        RSideDartCenter.X = -SideDartCenter.X
        RSideDartCenter.Y = SideDartCenter.Y
        RSideDartPt.X = -SideDartPt.X
        RSideDartPt.Y = SideDartPt.Y
        RShoulderLeft.X = -ShoulderLeft.X
        RShoulderLeft.Y = ShoulderLeft.Y
        RShoulderRight.X = -ShoulderRight.X
        RShoulderRight.Y = ShoulderRight.Y
        ' This runs after RFSideWaist was copied, so for an extra full waist the primary side
        ' waist ends at the side dart's lower X while the mirror keeps the X chosen above.
        If udtStyle.WaistFit = WaistFit.ExtraFullWaist Then FSideWaist.X = SideBottom.X
        ' The mirrored hem X takes the absolute value, so it is non-negative whatever the sign of
        ' FSideHem.X, and its Y is the final front length.
        RFSideHem.X = Math.Abs(FSideHem.X)
        RFSideHem.Y = FrontFinLength
    End Sub

    ''' <summary>
    ''' Mirrors the back points about the center back line X = -gdBodyWidth. Each point's distance
    ''' from that line is added beyond it: gdBodyWidth 10 and BNeckPt.X -8 give a distance of 2 and
    ''' RNeckPt.X -12. It also sets the center back hem.
    ''' </summary>
    Private Sub CalculateBackLeftSidePoints()
        ' The center back hem sits below the current CbNeckPt at the final back length.
        CbHem.X = CbNeckPt.X
        CbHem.Y = BackFinLength
        ' Distances from the center back line; the absolute value makes them independent of the
        ' sign of each X.
        Dim BNeckLth As Double = gdBodyWidth - Math.Abs(BNeckPt.X)
        Dim ShoulderPtLth As Double = gdBodyWidth - Math.Abs(ShoulderPt.X)
        Dim ArmscyeTopLth As Double = gdBodyWidth - Math.Abs(ArmscyeTop.X)
        Dim UarmMidLth As Double = gdBodyWidth - Math.Abs(UarmMid.X)
        Dim LArmMidLth As Double = gdBodyWidth - Math.Abs(LArmMid.X)
        Dim BackSideLth As Double = gdBodyWidth - Math.Abs(BSideWaist.X)

        RNeckPt.X = -(gdBodyWidth + BNeckLth)
        RNeckPt.Y = BNeckPt.Y
        RShoulderPt.X = -(gdBodyWidth + ShoulderPtLth)
        RShoulderPt.Y = ShoulderPt.Y
        ' The mirrored underarm uses BChest rather than BArmDepth.X: BChest 4.5 gives -14.5, the
        ' mirror of the starting -5.5.
        RBArmDepth.X = -(gdBodyWidth + BChest)
        RBArmDepth.Y = BArmDepth.Y
        ' The mirrored side waist comes from the global gdpBSideWaist through -(2 * gdBodyWidth -
        ' |X|): X -6 with gdBodyWidth 10 gives -14.
        RBSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
        RBSideWaist.Y = BSideWaist.Y
        RArmscyeTop.X = -(gdBodyWidth + ArmscyeTopLth)
        RArmscyeTop.Y = ArmscyeTop.Y
        RUarmMid.X = -(gdBodyWidth + UarmMidLth)
        RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -(gdBodyWidth + LArmMidLth)
        RLArmMid.Y = LArmMid.Y
    End Sub


End Module
