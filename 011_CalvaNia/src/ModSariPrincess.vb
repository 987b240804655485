''' <summary>
''' Drafts the front and back bodice pieces for four princess-seamed sari variants: armhole
''' princess, shoulder princess, off-shoulder armhole princess and halter armhole princess. Each
''' variant has a Front and a Back routine. All eight routines share the module-level points and
''' lengths as scratch state and refill them from the measurement helpers at the start of each call.
''' The one value handed across is gdFSideseamLength: a front routine sets it and the back routines
''' pass it to CalcBackArmDepth, so a front is expected to run before its back. Each routine
''' computes the bust or blade dart point, the armhole and the seam points. It draws the centre
''' piece on layer 100 or 104 and the side piece on layer 102 or 105, then adds the grainline,
''' labels, optional seams, piece separation and an optional belt.
''' </summary>
Module modSariPrincess

    Dim NeckInt1 As Point2d
    Dim NeckInt2 As Point2d
    Dim BSideHem As Point2d
    Dim BArmscyeTop As Point2d
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim FUDartPoint As Point2d
    Dim BArmDepth As Point2d
    Dim CbNeckPt As Point2d
    ''' <summary>
    ''' Receives the status value from FindArcInt in the halter front routine.
    ''' </summary>
    Dim lReturnVal As Long
    ''' <summary>
    ''' Passed to DrawAlternateCenterBack by the halter back routine; nothing in this module assigns
    ''' it.
    ''' </summary>
    Dim BExtension As Double
    Dim BackFinLength As Double
    Dim BUDartPoint As Point2d
    Dim UarmMid As Point2d
    Dim ArmscyeTop As Point2d
    Dim FSideHip As Point2d
    Dim BNeckPt As Point2d
    Dim MidFStyleline As Point2d
    Dim MidBStyleline As Point2d
    Dim MidBWaist As Point2d
    Dim MidFWaist As Point2d
    Dim MidWaist As Point2d
    Dim MidSideTop As Point2d
    Dim MidSideBottom As Point2d
    ''' <summary>
    ''' Angle at FUDartPoint between SideTop and SideBottom. The front routines use it to swing
    ''' armhole and shoulder points about the bust point onto the side-front piece.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim FArmDepth As Point2d
    Dim LArmMid As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim WaistRightDart As Point2d
    Dim WaistLeftDart As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim BSideWaist As Point2d
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    ''' <summary>
    ''' General scratch points, reused in turn for arc control points, grainline ends, label
    ''' positions and separation offsets, so each use sets them just before the call that reads
    ''' them.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FChest As Double
    Dim HemAllowance As Double
    ''' <summary>
    ''' Two thirds of udtMeas.Cf; with Cf 15 this is 10, the back armhole depth level and the back
    ''' label height.
    ''' </summary>
    Dim Depth As Double
    Dim BChest As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' Scratch points for notch positions and the middle point of the rounded seam arc near the
    ''' bust.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    ''' <summary>
    ''' Waist level passed to the neckline, grainline, waistline and belt routines; one is added to
    ''' it when the matching waist style is Fitted.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim SideFUDartPoint As Point2d
    Dim SideBUDartPoint As Point2d
    Dim SideWaistRightDart As Point2d
    Dim SideWaistLeftDart As Point2d
    Dim Int1 As Point2d
    Dim BWDart As Double
    Dim BustAdj As Double
    Dim BWaist As Double

    ''' <summary>
    ''' Draws the armhole-princess front as two pieces: the centre front on layer 100 and the side
    ''' front on layer 102, split by a seam from the armhole through the bust point to the waist
    ''' darts. Errors are caught and reported under this method's name.
    ''' </summary>
    Friend Sub SariArmscyePrincessFront()

        'Purpose:   Draws the front pattern for sheath dresses
        'Inputs:    BustDart Type, Waist Style, Bust_Length
        'Assumes:   All necessary calculations and points have been previously set
        'Modifies:  All Dress Pattern Points modified with DressPattern=true

        Try

            ' The length style is forced to Mini before any measurement is read, so every helper
            ' called below sees the bodice-only length.
            udtStyle.ULength = LengthStyle.Mini
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' Two thirds of the centre-front measurement; Cf 15 gives 10.
            Depth = ((udtMeas.Cf / 3) * 2)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, _
              SideDartPt)
            ' Runs after the side bust dart calculation because it takes the SideBottom point that
            ' call produced.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' The front armhole depth moves by twice the cup adjustment; BustAdj 0.25 shifts it by
            ' 0.5.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' The extra unit is added after the darts were computed, so the darts use the
            ' unadjusted length while the neckline, grainline and waistline below use the longer
            ' one.
            If udtStyle.FWaistStyle = WaistStyleType.Fitted Then FrontFinLength = FrontFinLength + 1

            ' The empire dart legs are copied only after CalcEmpireFrontDarts has run, so this
            ' call's darts are the ones used for the princess seam; the right leg ends the
            ' centre-front seam and the left leg ends the side-front seam.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            ' Draws the front neckline on the centre-front layer, using the side dart angle and
            ' cup adjustment.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            'DRAW SHOULDERLINE

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE AND DRAW ARMSCYE
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Each LinePt call takes a point's distance from FUDartPoint and SideDartAngle as
            ' inputs. ArmscyeTop stays on the centre front, and its rotated copy goes to
            ' ArmscyeBottom for the side front. LArmMid and FArmDepth are replaced by their
            ' rotated positions.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' The shoulder line and upper armhole are drawn from unrotated points, so they belong
            ' to the centre-front piece.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            ' The centre-front princess seam runs from the armhole down to the bust point, then to
            ' the right waist dart leg.
            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)

            ' Notches sit 2 units from the bust point along each leg of the seam, so the two
            ' pieces can be matched at the same distance.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            DrawBustPt(BustAdj)

            ' Everything drawn after this layer switch belongs to the side-front piece.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            'DRAW WAIST DART LINES
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            ' P2 is 1.75 from the bust point on the lower leg. The side-front seam becomes a line
            ' to P0, an arc through P2 to P1, then a line to the left dart leg, which rounds the
            ' corner at the bust point.
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            AddLineBP(P1, WaistLeftDart)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The grainline runs 3 units right of the armhole depth point, from that depth down to
            ' one unit past the waist level.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 1

            DrawGrainline(dpP0, dpP1)

            ' A tailored fit lines the side waist up under the armhole depth point, so the side
            ' seam is vertical; the global copy is kept in step for later routines.
            If udtStyle.WaistFit = WaistFitType.Tailored Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If

            AddLineBP(FArmDepth, FSideWaist)
            ' Measured after any tailored change, because the back routines size their side seam
            ' from this stored length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The waistline is given P1, the notch on the left dart leg, together with the bust
            ' point.
            EmpireSariPrincessFrontWaistline(FrontFinLength, P1, FUDartPoint)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            ' The label text is taken from gsPieceName, so it is set before each label call; the
            ' centre piece gets the style text and the side piece a plain label.
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' Seam allowances are added only when SeamAll is positive, once per piece layer with
            ' that layer's colour.
            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

            ' Only the side-front layer is moved, by the offset this call writes into dpP0.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            ' The sari belt is drawn only when a belted front is chosen, using the possibly
            ' extended waist level.
            If udtStyle.BeltedFront = True Then SariBeltFront(FrontFinLength)

        Catch ex As Exception

            ' The failing method's name is looked up at run time and handed to GeneralError with
            ' the exception.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the armhole-princess back as a centre back on layer 104 and a side back on layer 105.
    ''' Both seam edges from the armhole to the blade dart point are balanced to the same arc
    ''' length. There is no error handler here, so exceptions reach the caller.
    ''' </summary>
    Friend Sub SariArmscyePrincessBack()

        'Purpose:
        '   Draws the back pattern for sheath dresses
        'Assumes:
        '   All necessary calculations and points have been previously set
        'Modifies: Back Bodice pattern points modified with DressPattern=true

        Dim TAArmscyeTop As Double

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Sheaths Only

        Depth = (udtMeas.Cf / 3) * 2
        ' The back is laid out at negative X from the body width. With gdBodyWidth 10 and BChest
        ' 9, the armhole depth X is -1; with BHip 10, the side waist X is -(10 - 9.25) = -0.75 at
        ' Y 0.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, _
          BWaist, BHip, BSideWaist)
        ' The back armhole depth is adjusted from the front side-seam length recorded by a front
        ' routine.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' If Waiststyle is fitted Then add one for forward rotation
        If udtStyle.BWaistStyle = WaistStyleType.Fitted Then BackFinLength = _
           BackFinLength + 1
        ' The neckline is drawn after the fitted adjustment, so it gets the extended back length.
        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The shoulder and neck points are read from globals after the neckline has been drawn.
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, _
          ArmscyeTop, LArmMid, ArmscyeBottom)

        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        ' And binds tighter than Or, so the marks appear when the front has two nipple-shaped
        ' darts, or whenever giGarmentType is 4. They are placed half a unit in from each end of
        ' the shoulder line.
        If udtStyle.FDartShape = DartShapeType.NippleDartShape And _
          udtStyle.FDarts = FDartType.TwoDarts Or _
          giGarmentType = 4 Then
            Locate(NeckPt, ShoulderPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
            Locate(ShoulderPt, NeckPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If

        ' The arc control point sits 0.1 right of and 0.25 above the blade dart point, giving both
        ' seam edges the same slight curve.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        ' LegLength is the arc length of the centre-back seam edge from ArmscyeTop, and
        ' TAArmscyeTop is the same measure from ArmscyeBottom.
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        TAArmscyeTop = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)

        ' Both armhole ends are moved along their arcs to LegLength - (LegLength - TAArmscyeTop) /
        ' 2, the mean of the two lengths; 6 and 5 both become 5.5, so the seam edges match when
        ' sewn.
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, _
          LegLength - ((LegLength - TAArmscyeTop) / 2), ArmscyeTop)

        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, _
          LegLength - ((LegLength - TAArmscyeTop) / 2), ArmscyeBottom)

        ' The upper armhole and the curved seam to the dart point close the centre-back piece on
        ' layer 104.
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        ' Circle markings at the dart point on each piece show where the seam edges meet.
        FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The lower armhole belongs to the side back on layer 105.
        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)

        ' Stores the armhole depth after CalcBackArmDepth, for other routines to read.
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25

        ' The side-back seam edge uses the same control point as the centre-back edge.
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' A tailored fit makes the back side seam vertical below the armhole depth, and the global
        ' side waist is kept in step.
        If udtStyle.WaistFit = WaistFitType.Tailored Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        AddLineBP(BArmDepth, BSideWaist)

        ' The back grainline is 2 units left of the armhole depth point, from that depth to one
        ' unit past the waist level.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 1

        DrawGrainline(dpP0, dpP1)

        EmpireSariPrincessBackWaistline(BackFinLength)

        ' The back label sits one unit inside centre back at the armhole depth level.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
        ' The side back is placed at the computed offset and the centre back 3 units further left.
        ' An offset X of 20 puts the side back at 20 and the back at 17. Both X values are stored
        ' in globals.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        ' The back belt is drawn when a belted front is chosen.
        If udtStyle.BeltedFront = True Then SariBeltBack(BackFinLength)

    End Sub

    ''' <summary>
    ''' Draws the shoulder-princess front, where the seam starts on the shoulder line instead of the
    ''' armhole, so the whole armhole lies on the side-front piece. Errors are reported under this
    ''' method's name.
    ''' </summary>
    Friend Sub SariShoulderPrincessFront()

        'Purpose: Draws the front pattern for sheath dresses
        'Inputs:    BustDart Type, Waist Style, Bust_Length
        'Assumes:   All necessary calculations and points have been previously set
        'Modifies:  All Dress Pattern Points modified with DressPattern=true

        Try

            udtStyle.ULength = LengthStyle.Mini
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Copies the seam allowance setting into HemAllowance.
            HemAllowance = udtSetting.SeamAll
            Depth = (udtMeas.Cf / 3) * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            If udtStyle.FWaistStyle = WaistStyleType.Fitted Then FrontFinLength = FrontFinLength + 1
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            'DRAW SHOULDERLINE
            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE AND DRAW ARMSCYE
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The seam starts ShoulderDartPos past the shoulder midpoint; a 5-unit shoulder with
            ' position 0.25 puts ShoulderRight 2.75 from the neck point.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' ArmscyeTop takes the rotated armhole point, so the upper and lower armhole both sit
            ' on the side front.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            ' UarmMid and ShoulderPt are rotated in place. ShoulderRight's rotated copy goes to
            ' ShoulderLeft, leaving ShoulderRight as the unrotated seam start on the centre front.
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' The centre-front shoulder runs only from the neck to the seam start.
            AddLineBP(NeckPt, ShoulderRight)

            DrawBustPt(BustAdj)

            ' The centre-front seam runs from the shoulder down to the bust point, then to the
            ' right waist dart leg, with notches 2 units from the bust point.
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)

            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The side-front shoulder runs from the rotated seam start to the rotated shoulder
            ' point.
            AddLineBP(ShoulderLeft, ShoulderPt)

            ' The princess-seam armhole style draws the whole armhole in one call; any other style
            ' draws the upper and lower parts separately.
            Select Case udtStyle.ArmholeType

                Case Is = ArmType.PrincessSeamArmhole

                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

                Case Else

                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            End Select

            'DRAW WAIST DART LINES
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            ' The side-front seam runs from the shoulder down with a rounded corner: a line to P0,
            ' an arc through P2 (1.75 from the bust point) to P1, then a line to the left dart
            ' leg.
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, P1)
            AddLineBP(P1, WaistLeftDart)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' There is no tailored adjustment in this variant, so the stored side-seam length uses
            ' the side waist as calculated.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 1

            DrawGrainline(dpP0, dpP1)

            ' The waistline, labels, seams and separation follow the same steps as the
            ' armhole-princess front.
            EmpireSariPrincessFrontWaistline(FrontFinLength, P1, FUDartPoint)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            ' The belt is drawn only when a belted front is chosen.
            If udtStyle.BeltedFront = True Then
                SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception

            ' The failing method's name is passed to GeneralError with the exception.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the shoulder-princess back. The back shoulder dart legs come from
    ''' CalcBackShoulderDarts, and the seam runs from the dart tip to the blade dart point. There is
    ''' no error handler here.
    ''' </summary>
    Friend Sub SariShoulderPrincessBack()

        'Purpose: Draws the back pattern for sheath dresses
        'Assumes: All necessary calculations and points have been previously set
        'Modifies: Back Bodice pattern points modified with DressPattern=true

        GetDressWaistLength(FrontFinLength, BackFinLength)
        ' The back shoulder point and the measurements are refilled here, so values left by an
        ' earlier routine are replaced.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = (udtMeas.Cf / 3) * 2

        ' The back dart width is computed from the back waist and hip.
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' This uses the same negative-X back layout as the armhole-princess back; BChest 9 on body
        ' width 10 gives X -1.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, _
          BWaist, BHip, BSideWaist)
        ' The armhole depth is adjusted from the front side-seam length before the fitted
        ' extension is added.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' If Waiststyle is fitted  Then add one for forward rotation
        If udtStyle.BWaistStyle = WaistStyleType.Fitted Then BackFinLength = _
           BackFinLength + 1
        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The back shoulder dart is calculated on layer 104 before the armhole, because the
        ' shoulder and seam lines below use its leg and tip points.
        CalcBackShoulderDarts()

        'CALCULATE AND DRAW ARMSCYE
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, _
          ArmscyeTop, LArmMid, ArmscyeBottom)

        ' The centre-back shoulder ends at the left dart leg; its edge down to the dart tip and
        ' the curved seam to the blade point close the piece.
        AddLineBP(gdpBNeckPt, gdpLeftBackDt)

        ' The ease mark goes half a unit from the neck along the centre-back shoulder; the same
        ' grouped condition as the other backs applies.
        If udtStyle.FDartShape = DartShapeType.NippleDartShape And _
          udtStyle.FDarts = FDartType.TwoDarts Or _
          giGarmentType = 4 Then
            Locate(NeckPt, gdpLeftBackDt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If

        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        ' The control point is 0.25 above the blade point, directly over it.
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' On the side back the shoulder runs from the right dart leg to the shoulder point, with
        ' the dart edge down to the dart tip.
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)

        If udtStyle.FDartShape = DartShapeType.NippleDartShape And _
          udtStyle.FDarts = FDartType.TwoDarts Or _
          giGarmentType = 4 Then
            Locate(ShoulderPt, gdpRightBackDt, 0.5, P0)
            FilledEaseCircleMarking(P0)
        End If

        ' The princess-seam style draws the whole back armhole at once. Otherwise the lower part
        ' starts from ArmscyeTop, because the side back carries the whole armhole.
        Select Case udtStyle.ArmholeType

            Case Is = ArmType.PrincessSeamArmhole

                DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

            Case Else

                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        End Select

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25

        ' The same seam curve is drawn again on the side-back layer, so each piece carries its own
        ' seam edge.
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)

        ' A tailored fit makes the back side seam vertical.
        If udtStyle.WaistFit = WaistFitType.Tailored Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline sits 3 units left of the armhole depth point.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 1

        DrawGrainline(dpP0, dpP1)

        EmpireSariPrincessBackWaistline(BackFinLength)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        ' The side back is separated at the offset and the centre back 3 units further left; both
        ' X values are saved.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        If udtStyle.BeltedFront = True Then
            SariBeltBack(BackFinLength)
        End If

    End Sub

    ''' <summary>
    ''' Draws the off-shoulder armhole-princess front. The neckline and shoulder come from the
    ''' off-shoulder neckline routine, and the armhole is built directly from settings. Errors are
    ''' reported under this method's name.
    ''' </summary>
    Friend Sub SariOffShoulderArmscyePrincessFront()

        'Purpose:
        '   Draws the front pattern for sheath dresses
        'Inputs:
        '   BustDart Type
        '   Waist Style
        '   Bust_Length
        'Assumes:
        '   All necessary calculations and points have been previously set
        'Outputs:  None
        'Modifies:
        '   All Dress Pattern Points modified with DressPattern=true

        Try

            udtStyle.ULength = LengthStyle.Mini
            ' The body-side flag is cleared before any drawing for this piece.
            giFBodySide = 0
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' The front dart width is computed from the front waist and hip.
            FWDart = GetFrontDartWidth(FWaist, FHip)

            HemAllowance = udtSetting.SeamAll
            Depth = (udtMeas.Cf / 3) * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' The fitted extension is added before the side waist is set to FrontFinLength below,
            ' so the side waist follows the extended length.
            If udtStyle.FWaistStyle = WaistStyleType.Fitted Then FrontFinLength = FrontFinLength + 1
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y
            ' The neckline helpers run in this order, and FrontOffShoulderNeckline is passed the
            ' NeckPt and ShoulderPt that the shoulder line and armhole then use.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength, 100, colUFront)

            'CALCULATE AND DRAW ARMSCYE
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ' The armhole point sits midway between Depth and Cf, raised by the chest level and
            ' twice the cup adjustment. With Cf 15 and Depth 10 it is 12.5 plus those additions; X
            ' is 0.375 beyond the shoulder, less the chest width.
            ArmscyeTop.Y = (((udtMeas.Cf - Depth) / 2) + Depth) + _
              udtSetting.FChestLevel + (BustAdj * 2)

            ' UarmMid is a quarter unit from the shoulder toward the armhole point and 0.05 lower,
            ' which gives the upper armhole its curve.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y = UarmMid.Y - 0.05
            ' LArmMid sits a quarter unit right of the armhole depth point, before both are
            ' rotated.
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            ' Records the shoulder length for routines that read gdFShLth.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The rotation about the bust point works as in the armhole-princess front:
            ' ArmscyeBottom gets the rotated copy, and LArmMid and FArmDepth move in place.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            AddLineBP(NeckPt, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' The centre-front seam, its notches 2 units from the bust point, and the lower
            ' armhole on the side layer follow.
            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            'DRAW WAIST DART LINES
            FSideWaist.Y = FrontFinLength

            ' The tailored alignment is applied after the side waist drops to the waist level.
            If udtStyle.WaistFit = WaistFitType.Tailored Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If
            AddLineBP(FArmDepth, FSideWaist)
            ' The stored side-seam length is taken after both side-waist changes.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            AddLineBP(P1, WaistLeftDart)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 1
            DrawGrainline(dpP0, dpP1)
            EmpireSariPrincessFrontWaistline(FrontFinLength, P1, FUDartPoint)
            ' Stores the front waist measurement in a global.
            gdFWaistLength = FWaist
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)
            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

            ' A waist-length style also gets the plain front belt, before the side front is
            ' separated.
            If udtStyle.ULength = LengthStyle.Waistline Then
                BeltFront()
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            ' The sari belt is added when a belted front is chosen.
            If udtStyle.BeltedFront = True Then
                SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception

            ' The failing method's name is passed to GeneralError with the exception.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the off-shoulder armhole-princess back. The armhole is set from the back shoulder
    ''' point and chest settings, with no rotation, and both pieces meet at the blade dart point.
    ''' There is no error handler here.
    ''' </summary>
    Friend Sub SariOffShoulderArmscyePrincessBack()

        'Purpose:
        '   Draws the back pattern for sheath dresses
        'Assumes:
        '   All necessary calculations and points have been previously set
        'Outputs:  None
        'Modifies:
        '   Back Bodice pattern points modified with DressPattern=true

        giBBodySide = 0
        ' The measurements and dart point are refilled, replacing values left by earlier routines.
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Copies the seam allowance setting into HemAllowance.
        HemAllowance = udtSetting.SeamAll
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth


        ' BSideWaist is given to the dart calculation before this routine assigns it.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, _
          BWaist, BHip, BSideWaist)

        ' With no torso darts, the side waist is placed from the back waist; body width 10 and
        ' BWaist 7 give X -3.
        If udtStyle.NumBTorsoDarts = 0 Then
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If

        ' If Waiststyle is fitted  Then add one for forward rotation
        If udtStyle.BWaistStyle = WaistStyleType.Fitted Then BackFinLength = _
           BackFinLength + 1
        ' The armhole depth is adjusted from the front side-seam length after the side waist is
        ' settled.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' This call provides the neck and shoulder points used for the shoulder arc and armhole.
        BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'CALCULATE  AND DRAW ARMSCYE
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        ' The armhole point is just left of UarmMid, halfway between the shoulder and the armhole
        ' depth, plus the chest level. A shoulder at 16 and a depth at 10 give 13 before the level
        ' is added.
        UarmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X - 0.01
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2) + _
          udtSetting.BChestLevel
        ' The off-shoulder edge is an arc from the neck point through P2, which is a quarter unit
        ' from ShoulderPt toward the back shoulder point and raised 0.05, ending at ShoulderPt.
        Locate(ShoulderPt, gdpBShldPt, 0.25, P2)
        P2.Y = P2.Y + 0.05
        AddArcBP(NeckPt, P2, ShoulderPt)
        ' UarmMid is reset to a quarter unit from the shoulder toward the armhole point, lowered
        ' 0.05, replacing the settings-based value above.
        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
        UarmMid.Y = UarmMid.Y - 0.05
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' The seam arc from the armhole point to the blade point bows through a point 0.25 left of
        ' and 0.1 below the armhole point.
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' LArmMid is a quarter unit below the armhole point, so the side-back armhole starts where
        ' the centre-back one ends.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        FilledCircleMarking(ArmscyeTop)

        ' The seam arc is drawn again on the side-back layer with the same control point, so both
        ' pieces carry it.
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' Only a tailored fit moves the side waist, but the global side waist is updated either
        ' way.
        If udtStyle.WaistFit = WaistFitType.Tailored Then
            BSideWaist.X = BArmDepth.X
        End If
        gdpBSideWaist.X = BSideWaist.X
        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline is 3 units left of the armhole depth point.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        EmpireSariPrincessBackWaistline(BackFinLength)
        ' Stores the back waist measurement in a global.
        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)
        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        ' A waist-length style also gets the plain back belt.
        If udtStyle.ULength = LengthStyle.Waistline Then
            BeltBack()
        End If

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        ' Here the centre back goes 4 units left of the side back, and its Y offset is set to 0.
        dpP0.X = dpP0.X - 4
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        ' The sari belt is added when a belted front is chosen.
        If udtStyle.BeltedFront = True Then
            SariBeltBack(BackFinLength)
        End If

    End Sub

    ''' <summary>
    ''' Draws the halter armhole-princess front. The shoulder is cut down to a short strap, and the
    ''' armhole is reshaped around the bust point before the waist darts are calculated. Errors are
    ''' reported under this method's name.
    ''' </summary>
    Friend Sub SariHalterArmscyePrincessFront()

        'Purpose:
        '   Draws the front pattern for sheath dresses
        'Inputs:
        '   BustDart Type
        '   Waist Style
        '   Bust_Length
        'Assumes:
        '   All necessary calculations and points have been previously set
        'Outputs:  None
        'Modifies:
        '   All Dress Pattern Points modified with DressPattern=true

        Try

            ' The centre-front layer and colour are set before anything else is drawn.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = ((udtMeas.Cf / 3) * 2)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, _
              SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE AND DRAW ARMSCYE
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' This uses the stored shoulder length gdFShLth, not a length measured in this call.
            LegLength = gdFShLth / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' The armhole points are rotated about the bust point by the side dart angle, as in
            ' the armhole-princess front.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' Unlike the other fronts, the empire darts are calculated after the armhole rotation.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' If Waiststyle is fitted  Then add one for forward rotation
            If udtStyle.FWaistStyle = WaistStyleType.Fitted Then FrontFinLength = _
               FrontFinLength + 1
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            ' The neckline is drawn with the possibly extended front length.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)


            'DRAW SHOULDERLINEPOINT SHOULDERPT EXTENDED FOR RIGHT SIDEHip
            Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
            ' The shoulder has just been cut to 1.5 units from the neck point, leaving a narrow
            ' strap.
            AddLineBP(NeckPt, ShoulderPt)
            ' The armhole depth point moves half a unit toward the side waist and then half a unit
            ' right, lowering and widening the underarm.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15

            FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, ShoulderPt, ArmscyeTop, _
              P0, lReturnVal)

            ' A distance of -1 pushes ArmscyeTop one unit past itself, away from the bust point,
            ' lengthening the seam.
            Locate(ArmscyeTop, FUDartPoint, -1, ArmscyeTop)
            ' ArmscyeBottom is set at the same distance from the bust point along its own line, so
            ' a 7-unit centre-front edge gets a 7-unit side-front edge.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)
            AddLineBP(ArmscyeTop, FUDartPoint)

            'DRAW UPPER WAIST DART LINES

            AddLineBP(FUDartPoint, WaistRightDart)
            ' The centre-front halter armhole is an arc from the strap end to the seam top, bowed
            ' through a point 0.125 left of and 0.75 below the strap end.
            dpP1.X = ShoulderPt.X - 0.125
            dpP1.Y = ShoulderPt.Y - 0.75
            AddArcBP(ShoulderPt, dpP1, ArmscyeTop)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            'DRAW LOWER ARMSCYE
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15
            ' The side-front armhole is an arc from the moved armhole depth point to the seam,
            ' through a point 0.25 right of and 0.15 above it.
            AddArcBP(FArmDepth, dpP1, ArmscyeBottom)

            AddLineBP(FArmDepth, FSideWaist)

            'DRAW WAIST DART LINES
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            ' The side-front seam is rounded at the bust as in the other fronts: a line to P0, an
            ' arc through P2 to P1, then a line to the left dart leg.
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            FilledRectangleMarking(P0)

            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            AddLineBP(P1, WaistLeftDart)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The side-seam length is stored after the armhole depth point was moved.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            ' The grainline ends one unit past the side waist level, not past FrontFinLength.
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)

            'Create Waistline
            EmpireSariPrincessFrontWaistline(FrontFinLength, P1, FUDartPoint)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)
            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

            ' A waist-length style gets the plain front belt before separation.
            If udtStyle.ULength = LengthStyle.Waistline Then
                BeltFront()
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)
            ' The sari belt is added when a belted front is chosen.
            If udtStyle.BeltedFront = True Then
                SariBeltFront(FrontFinLength)
            End If

        Catch ex As Exception

            ' The failing method's name is passed to GeneralError with the exception.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the halter armhole-princess back. The top edges are straight and level with the
    ''' armhole depth, and a vertical seam drops to the blade dart point; no neckline or armhole
    ''' curve is drawn. There is no error handler here.
    ''' </summary>
    Friend Sub SariHalterArmscyePrincessBack()

        'Purpose:Draws the back pattern for sheath dresses
        'Assusmes: All necessary calculations and points have been previously set
        'Modifies: Back Bodice pattern points modified with DressPattern=true

        gActiveCAD.SetLayer(-1, 104)
        ' The centre-back layer is set before the measurement calls, because the centre-back line
        ' is drawn on it below.
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Sheaths Only
        Depth = ((udtMeas.Cf / 3) * 2)
        ' This uses the same negative-X back layout as the other backs; BHip 10 on body width 10
        ' puts the side waist at -0.75.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, _
          BWaist, BHip, BSideWaist)

        ' The armhole depth is adjusted from the front side-seam length before CbNeckPt takes its
        ' level.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' If Waiststyle is fitted  Then add one for forward rotation
        If udtStyle.BWaistStyle = WaistStyleType.Fitted Then BackFinLength = _
           BackFinLength + 1

        ' The centre-back top sits at the armhole depth level, at the centre-back X.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y

        ' Draws the centre-back line from that top point using the back length and BExtension.
        DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)
        ' The centre-back top edge runs level from the blade point's X to centre back. A vertical
        ' seam then drops from that edge to the blade point.
        dpP0.X = BUDartPoint.X
        dpP0.Y = BArmDepth.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BArmDepth.Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BArmDepth.Y
        AddLineBP(dpP0, BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' On the side back, the top edge runs level from the armhole depth point to the same X,
        ' with the same vertical seam, so the two pieces meet along one line.
        dpP0.X = BUDartPoint.X
        dpP0.Y = BArmDepth.Y
        AddLineBP(BArmDepth, dpP0)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BArmDepth.Y
        AddLineBP(dpP0, BUDartPoint)
        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline is inset half a unit at each end, between the armhole depth and the side
        ' waist.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 0.5
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BSideWaist.Y + 0.5
        DrawGrainline(dpP0, dpP1)
        EmpireSariPrincessBackWaistline(BackFinLength)

        ' Both labels sit 2 units below the top edge, one near centre back and one just past the
        ' seam.
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 0.5
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)
        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
        ' The side back is separated at the offset and the centre back 3 units further left, and
        ' both X values are saved.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        ' The sari belt is added when a belted front is chosen.
        If udtStyle.BeltedFront = True Then
            SariBeltBack(BackFinLength)
        End If

    End Sub

End Module
