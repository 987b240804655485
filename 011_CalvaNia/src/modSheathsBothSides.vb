' Drafts sheath-style front and back pattern pieces, each with a left and a right half, by
' computing points in a shared plane and emitting lines, arcs, markings, labels and seam
' allowances through the drawing helpers. Every public routine fills the module-level points,
' draws the left half, derives the right-half points, then draws the right half with giFBodySide
' or giBBodySide switched to the right pattern number. Front halves are mirrored across the
' centre-front line x = 0 by negating X. Back halves are reflected across x = -gdBodyWidth. Front
' routines publish values such as gdpFArmDepth, gdFSideseamLength and gdFShLth that the matching
' back routines read, so each front must run before its back.
#Region "Imports"
Imports System.Windows.Forms

Imports CalvaNia.modGarmentMeasurements
Imports CalvaNia.modLayerConstants
Imports CalvaNia.modStructures
Imports CalvaNia.modGlobals
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modConstants

#End Region

''' <summary>
''' The fields below are module-level and keep their values between calls. A routine that reads a
''' field it never assigns sees whatever the previous routine left in it, so the order in which the
''' public routines run affects the result.
''' </summary>
Module modSheathsBothSides
#Region "Variables"
    ''' <summary>
    ''' Filled by GetLayer together with iLayerNum and handed on to the skirt-drawing routines so
    ''' those pieces land on the layer and colour chosen here.
    ''' </summary>
    Dim colLayerColor As System.Drawing.Color
    ''' <summary>
    ''' Scratch points reused for arc control points, label positions and piece offsets; each use
    ''' assigns them first.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    Dim dpP1 As Point2d = New Point2d
    Dim dpP2 As Point2d = New Point2d
    ''' <summary>
    ''' Receive the side fin lengths returned by GetSkirtFinLength alongside the front and back fin
    ''' lengths.
    ''' </summary>
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    ''' <summary>
    ''' Back underarm point. Its X is measured inward from the centre-back line, as -(gdBodyWidth -
    ''' BChest).
    ''' </summary>
    Dim BArmDepth As Point2d = New Point2d
    Dim CfNeckPt As Point2d = New Point2d
    Dim BNeckPt As Point2d = New Point2d
    Dim FSideHem As Point2d = New Point2d
    Dim BSideHem As Point2d = New Point2d
    Dim FSideHip As Point2d = New Point2d
    Dim BSideHip As Point2d = New Point2d
    Dim FMidHip As Point2d = New Point2d
    Dim BMidHip As Point2d = New Point2d
    Dim BUDartPoint As Point2d = New Point2d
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
    ''' Zero when the front has no side dart; otherwise the angle that CalcAngle measures at the
    ''' upper dart point between SideTop and SideBottom. It is passed to DrawNecklineFront.
    ''' </summary>
    Dim SideDartAngle As Double = 0
    Dim SideDartCenter As Point2d = New Point2d
    Dim SideDartPt As Point2d = New Point2d
    Dim WaistDartPt As Point2d = New Point2d
    Dim WaistDartCenter As Point2d = New Point2d
    Dim CfWaistPt As Point2d = New Point2d
    Dim SideTop As Point2d = New Point2d
    Dim SideBottom As Point2d = New Point2d
    Dim WaistLeftDart As Point2d = New Point2d
    Dim WaistRightDart As Point2d = New Point2d
    Dim BChest As Double = 0
    Dim BSideWaist As Point2d = New Point2d
    Dim CbNeckPt As Point2d = New Point2d
    Dim CbHem As Point2d = New Point2d
    Dim FChest As Double = 0
    ''' <summary>
    ''' Working vertical level derived from udtMeas.Cf (two thirds of it) and, in most routines,
    ''' lowered further by the CbWaist correction.
    ''' </summary>
    Dim Depth As Double = 0
    Dim FWaist As Double = 0
    Dim FSideWaist As Point2d = New Point2d
    Dim FUDartPoint As Point2d = New Point2d
    ''' <summary>
    ''' General scratch points used as intersections, dart centres and midpoints; their meaning
    ''' changes from routine to routine.
    ''' </summary>
    Dim P0 As Point2d = New Point2d
    Dim P1 As Point2d = New Point2d
#End Region
#Region "Variables"
    ''' <summary>
    ''' Of the centre points, P2Center marks where the vee-yoke line crosses centre front, and
    ''' P0Center is the hem end of the godet split line.
    ''' </summary>
    Dim P0Center As Point2d = New Point2d
    Dim P1Center As Point2d = New Point2d
    Dim P2Center As Point2d = New Point2d
    Dim P3Center As Point2d = New Point2d
    Dim P4Center As Point2d = New Point2d
    Dim P5Center As Point2d = New Point2d
    ''' <summary>
    ''' P0L and P0R are the left and right ends of the scoop neckline; the neck arc runs between
    ''' them.
    ''' </summary>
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
    ''' <summary>
    ''' Vee-yoke construction points. RYokePt sits at the right neck X and the right armhole-top
    ''' height; YokePt is the lower yoke corner under the right underarm.
    ''' </summary>
    Dim YokePt As Point2d = New Point2d
    Dim RYokePt As Point2d = New Point2d
    Dim LYokePt As Point2d = New Point2d
    ''' <summary>
    ''' Dolman sleeve ends. TopWristPt lies on the extended neck-to-shoulder line, and BottomWristPt
    ''' is offset from it at a right angle by half the sleeve hem circumference.
    ''' </summary>
    Dim TopWristPt As Point2d = New Point2d
    Dim BottomWristPt As Point2d = New Point2d
    Dim BTopWristPt As Point2d = New Point2d
    Dim BBottomWristPt As Point2d = New Point2d
    ''' <summary>
    ''' Dolman underarm point passed to DolmanUnderarmSeamFront and DolmanUnderarmSeamBack and then
    ''' mirrored or reflected along with the other dolman points.
    ''' </summary>
    Dim MidSidePt As Point2d = New Point2d
    ''' <summary>
    ''' Intermediate term in the Depth calculation: Depth + 1 - Cb/2. Depth is then lowered by
    ''' (CbWaist - 0.375).
    ''' </summary>
    Dim CbWaist As Double = 0
    Dim FrontFinLength As Double = 0
    Dim BackFinLength As Double = 0
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    Dim BustAdj As Double = 0
    Dim BWaist As Double = 0
    Dim FLDartPoint As Point2d = New Point2d
    ''' <summary>
    ''' Right-half counterparts of the left-half points. Front ones mirror across x = 0 (X negated,
    ''' Y kept). Back ones reflect across x = -gdBodyWidth, so each sits the same distance beyond
    ''' the centre-back line as its left point sits inside it.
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
    ''' Stays -1 until the first GetLayer call replaces it with the layer for the requested slot.
    ''' </summary>
    Dim iLayerNum As Integer = -1

#End Region
#Region "Sheath Both Sides"
    ''' <summary>
    ''' Builds a front with a narrow shoulder strap, a scoop neck and an armhole-to-hip swoop line
    ''' crossing the body; the bodice and front skirt are then drawn for both halves. It publishes
    ''' gdpFArmDepth, gdFSideseamLength, gdFShLth and gdFNeckLength for later back routines. Any
    ''' exception is reported through GeneralError with the method name and is not rethrown.
    ''' </summary>
    Friend Sub SheathSwoopScoopFront()
        Dim Extension As Double = 0

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' Worked example: Cf = 15 and Cb = 16 give Depth = 10 and CbWaist = 10 + 1 - 8 = 3, so
            ' Depth becomes 10 - (3 - 0.375) = 7.375.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0
            CfWaistPt.X = 0
            ' The waist line is y = 0 and the hip lies below it at -HipDepth. The centre-front
            ' target of the swoop sits halfway down to the hip.
            CfWaistPt.Y = -(udtSetting.HipDepth / 2)
            ' The left front half lies at negative X, with centre front on x = 0.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop + 0.5

            ' A fitted waist keeps the side seam vertical under the underarm. Any other fit brings
            ' the waist in 0.75 from the hip, so FHip = 10 gives a waist X of -9.25.
            Select Case udtStyle.WaistFit
                Case FIT_FITTED
                    FSideWaist.X = FArmDepth.X
                Case Else
                    FSideWaist.X = -(FHip - 0.75)
            End Select

            FSideWaist.Y = 0
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            'Store the Sideseam Lengths
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'Store Arm Depth Points
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' The neck and shoulder points move to 1/2 on either side of the midpoint of the full
            ' shoulder line. That leaves a strap 1 long centred on the shoulder, which is why
            ' gdFShLth is set to 1.
            LocateMid(gdpFShldPt, gdpFNeckPt, P0)
            Locate(P0, gdpFNeckPt, 1 / 2, NeckPt)
            Locate(P0, gdpFShldPt, 1 / 2, ShoulderPt)
            gdFShLth = 1
            ' UarmMid is offset 1/4 at a right angle from a point 1/4 along the strap from the
            ' shoulder end. It gives the upper armhole arc a bulge.
            Locate(ShoulderPt, NeckPt, (1 / 4), P0)
            LinePt(ShoulderPt, P0, (1 / 4), -gdRAngle, UarmMid)
            ' ArmscyeTop moves in by the chest-width setting and sits halfway between shoulder
            ' height and arm depth, shifted by FChestLevel. For example, shoulder Y 14 and arm
            ' depth Y 6 give 10 + FChestLevel.
            ArmscyeTop.X = UarmMid.X + (1 / 4) - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, (-(1 / 4)), LArmMid)
            ' Right-half points are mirror images across centre front: X negated, Y unchanged.
            RNeckPt.X = -NeckPt.X
            RNeckPt.Y = NeckPt.Y
            RShoulderPt.X = -ShoulderPt.X
            RShoulderPt.Y = ShoulderPt.Y
            RArmscyeTop.X = -ArmscyeTop.X
            RArmscyeTop.Y = ArmscyeTop.Y
            RFArmDepth.X = -FArmDepth.X
            RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RFUDartPoint.X = -FUDartPoint.X
            RFUDartPoint.Y = FUDartPoint.Y
            RUarmMid.X = -UarmMid.X
            RUarmMid.Y = UarmMid.Y
            RLArmMid.X = -LArmMid.X
            RLArmMid.Y = LArmMid.Y
            ' The left neckline end starts FNeckDepth along the strap from NeckPt, swings the same
            ' distance at gdRAngle, and is then nudged by the neck width and height settings.
            Extension = udtSetting.FNeckDepth
            Locate(NeckPt, ShoulderPt, Extension, P0L)
            LinePt(NeckPt, P0L, Extension, gdRAngle, P0L)
            P0L.X = P0L.X + udtSetting.FNeckWidth
            P0L.Y = P0L.Y + udtSetting.FNeckHeight
            AddLineBP(NeckPt, P0L)
            AddLineBP(NeckPt, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' A fitted side seam runs straight to the hip. Otherwise it stops at the waist and
            ' curves to the hip through a point 0.25 above the hip corner.
            Select Case udtStyle.WaistFit
                Case FIT_FITTED
                    AddLineBP(FArmDepth, FSideHip)
                Case Else
                    AddLineBP(FArmDepth, FSideWaist)
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            RectangleMarking(FSideHip)
            ' The swoop runs from the right armhole top down to the centre-front waist target,
            ' with a control point 1 below its start. A second arc continues to the left hip
            ' corner, and its control point is derived from the first arc by LocatePtArc with an
            ' offset of -1/4.
            dpP0.X = RArmscyeTop.X
            dpP0.Y = RArmscyeTop.Y - 1
            AddArcBP(RArmscyeTop, dpP0, CfWaistPt)
            Call LocatePtArc(CfWaistPt, dpP0, RArmscyeTop, -(1 / 4), dpP1)
            AddArcBP(CfWaistPt, dpP1, FSideHip)

            ' The skirt goes on layer slot 7; slot 1 is restored afterwards for the right bodice.
            Call GetLayer(iLayerNum, colLayerColor, 7)

            Call DrawCollectionsSheathFrontSkirt(FSideHip, FHip, iLayerNum, colLayerColor)

            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' Drawing calls from here on are attributed to the right front pattern.
            giFBodySide = RIGHT_PATTERN_NUM

            ' The right neckline end mirrors the left: the angle sign and the width shift are both
            ' reversed.
            Call Locate(RNeckPt, RShoulderPt, Extension, P0R)
            Call LinePt(RNeckPt, P0R, Extension, -gdRAngle, P0R)
            P0R.X = P0R.X - udtSetting.FNeckWidth
            P0R.Y = P0R.Y + udtSetting.FNeckHeight
            Call AddLineBP(RNeckPt, P0R)
            ' The arc's middle control point lies 0.25 beyond P0R, on the far side from RNeckPt,
            ' and the arc joins the two neckline ends across centre front.
            Call Locate(P0R, RNeckPt, -0.25, dpP0)
            Call AddArcBP(P0L, dpP0, P0R)
            ' Neck length is half of (neck arc + twice the left strap edge), so it counts the arc
            ' half plus one strap edge.
            gdFNeckLength = (LENGTHOFARC(P0R, dpP0, P0L) + LINELENGTH(NeckPt, P0L) * 2) / 2

            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, ShoulderRight, ShoulderLeft)
            Call AddArcBP(RShoulderPt, RUarmMid, RArmscyeTop)
            Call GetLayer(iLayerNum, colLayerColor, 7)
            Call AddArcBP(RArmscyeTop, RLArmMid, RFArmDepth)

            ' Only a semi-fitted waist gets a straight right side seam to the waist. A fitted
            ' waist instead lifts the skirt start point to the underarm height. For any other fit
            ' value neither step runs.
            If udtStyle.WaistFit = FIT_SEMI_FITTED Then
                AddLineBP(RFArmDepth, RFSideWaist)
            End If
            If udtStyle.WaistFit = FIT_FITTED Then
                RFSideWaist.Y = RFArmDepth.Y
            End If
            DrawCollectionsSheathFrontSkirt(RFSideWaist, FHip, iLayerNum, colLayerColor)

            ' The swoop arcs are emitted again with the same coordinates, now under the right
            ' pattern side and the current layer.
            dpP0.X = RArmscyeTop.X
            dpP0.Y = RArmscyeTop.Y - 1
            Call AddArcBP(RArmscyeTop, dpP0, CfWaistPt)
            Call LocatePtArc(CfWaistPt, dpP0, RArmscyeTop, -(1 / 4), dpP1)
            Call AddArcBP(CfWaistPt, dpP1, FSideHip)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FSideHip.Y - 3
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, PIECE_SKIRT_FRONT)

            ' Seam allowances are added only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_SKIRT_FRONT, colUSFront, True)

            ' The front skirt piece is moved 5 in X and -10 in Y so it is separated from the
            ' bodice.
            dpP0.X = 5
            dpP0.Y = -10
            Call SeparatePieces(PIECE_SKIRT_FRONT, dpP0)

        Catch ex As Exception
            ' The handler reports the failing routine by name; the caller does not see the
            ' exception.
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back counterpart of the scoop-and-swoop front, laid out against the centre-back line at x =
    ''' -gdBodyWidth. It reads gdpFArmDepth.Y, so SheathSwoopScoopFront must run first. It has no
    ''' exception handler, so any error reaches the caller.
    ''' </summary>
    Friend Sub SheathSwoopScoopBack()
        Dim Extension As Double
        Dim P As Point2d = New Point2d
        Dim FlatBArmDepthX As Double
        Dim FlatUArmMidX As Double
        Dim FlatArmtopX As Double
        Dim FlatArmbottomX As Double
        Dim FlatLArmMidX As Double
        Dim FlatBSideWaistX As Double

        giBBodySide = LEFT_PATTERN_NUM
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' P is the centre-back target of the back swoop, at half the hip depth.
        P.X = -gdBodyWidth
        P.Y = -(udtSetting.HipDepth / 2)
        ' Left back X values count inward from centre back. For example, gdBodyWidth 30 and BChest
        ' 9 put the underarm at X = -21.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = gdpFArmDepth.Y

        Select Case udtStyle.WaistFit
            Case FIT_FITTED
                BSideWaist.X = BArmDepth.X
            Case Else
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        End Select

        BSideWaist.Y = 0
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth

        ' The same half-unit strap construction as the front, built from the published back neck
        ' and shoulder points; the UarmMid offset uses the opposite angle sign.
        LocateMid(gdpBShldPt, gdpBNeckPt, P0)
        Locate(P0, gdpBNeckPt, 1 / 2, BNeckPt)
        Locate(P0, gdpBShldPt, 1 / 2, ShoulderPt)
        Call Locate(ShoulderPt, BNeckPt, (1 / 4), P0)
        Call LinePt(ShoulderPt, P0, (1 / 4), gdRAngle, UarmMid)
        ArmscyeTop.X = UarmMid.X + (-(1 / 4)) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, (-(1 / 4)), LArmMid)

        ' Each Flat value is a point's distance from the centre-back line, taken as gdBodyWidth -
        ' |X|. These points lie between x = -gdBodyWidth and x = 0.
        FlatBArmDepthX = gdBodyWidth - Math.Abs(BNeckPt.X)
        FlatUArmMidX = gdBodyWidth - Math.Abs(ShoulderPt.X)
        FlatArmtopX = gdBodyWidth - Math.Abs(ArmscyeTop.X)
        FlatArmbottomX = gdBodyWidth - Math.Abs(UarmMid.X)
        FlatLArmMidX = gdBodyWidth - Math.Abs(LArmMid.X)
        FlatBSideWaistX = gdBodyWidth - Math.Abs(BSideWaist.X)

        ' Each reflected X is -(gdBodyWidth + flat). Neck X = -27 with gdBodyWidth 30 gives a flat
        ' of 3 and a reflected X of -33. The pairs follow the variable names as written:
        ' FlatUArmMidX feeds RShoulderPt and FlatArmbottomX feeds RUarmMid.
        RNeckPt.X = -(gdBodyWidth + FlatBArmDepthX)
        RNeckPt.Y = BNeckPt.Y
        RShoulderPt.X = -(gdBodyWidth + FlatUArmMidX)
        RShoulderPt.Y = ShoulderPt.Y
        ' Using BChest directly gives the same reflection as the flat formula, because BArmDepth.X
        ' is -(gdBodyWidth - BChest).
        RBArmDepth.X = -(gdBodyWidth + BChest)
        RBArmDepth.Y = BArmDepth.Y
        RBSideWaist.X = -(gdBodyWidth + FlatBSideWaistX)
        RBSideWaist.Y = BSideWaist.Y
        RArmscyeTop.X = -(gdBodyWidth + FlatArmtopX)
        RArmscyeTop.Y = ArmscyeTop.Y
        RUarmMid.X = -(gdBodyWidth + FlatArmbottomX)
        RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -(gdBodyWidth + FlatLArmMidX)
        RLArmMid.Y = LArmMid.Y
        ' The back neckline uses the opposite angle and width signs from the front, because the
        ' left back half faces the other way.
        Extension = udtSetting.BNeckDepth
        Call Locate(BNeckPt, ShoulderPt, Extension, P0L)
        Call LinePt(BNeckPt, P0L, Extension, -gdRAngle, P0L)
        P0L.X = P0L.X - udtSetting.BNeckWidth
        P0L.Y = P0L.Y + udtSetting.BNeckHeight
        Call AddLineBP(BNeckPt, P0L)
        AddLineBP(BNeckPt, ShoulderPt)
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        Call AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        Select Case udtStyle.WaistFit
            Case FIT_FITTED
                AddLineBP(BArmDepth, BSideHip)
            Case Else
                AddLineBP(BArmDepth, BSideWaist)
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        RectangleMarking(BSideHip)

        ' The back swoop runs from the right armhole top to P and then on to the left hip corner,
        ' with the same control-point rule as the front.
        dpP0.X = RArmscyeTop.X
        dpP0.Y = RArmscyeTop.Y - 1

        Call AddArcBP(RArmscyeTop, dpP0, P)
        Call LocatePtArc(P, dpP0, RArmscyeTop, -(1 / 4), dpP1)
        Call AddArcBP(P, dpP1, BSideHip)

        Call GetLayer(iLayerNum, colLayerColor, 8)

        ' Layer slot 8 is used for the back skirt, and slot 2 is restored for the right bodice
        ' half.
        Call DrawCollectionsSheathBackSkirt(BSideHip, BHip, iLayerNum, colLayerColor)

        giBBodySide = RIGHT_PATTERN_NUM

        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call Locate(RNeckPt, RShoulderPt, Extension, P0R)
        Call LinePt(RNeckPt, P0R, Extension, gdRAngle, P0R)
        P0R.X = P0R.X + udtSetting.BNeckWidth
        P0R.Y = P0R.Y + udtSetting.BNeckHeight
        Call AddLineBP(RNeckPt, P0R)
        Call Locate(P0R, RNeckPt, -0.25, dpP0)
        Call AddArcBP(P0L, dpP0, P0R)
        ' Back neck length is computed the same way as the front: half of (arc + twice the left
        ' strap edge).
        gdBNeckLength = (LENGTHOFARC(P0R, dpP0, P0L) + LINELENGTH(BNeckPt, P0L) * 2) / 2

        Call AddLineBP(RNeckPt, RShoulderPt)
        Call AddArcBP(RShoulderPt, RUarmMid, RArmscyeTop)

        Call GetLayer(iLayerNum, colLayerColor, 8)

        Call AddArcBP(RArmscyeTop, RLArmMid, RBArmDepth)

        ' The same fit rule as the front: the semi-fitted waist gets a side seam line; the fitted
        ' waist lifts the skirt start to the underarm.
        If udtStyle.WaistFit = FIT_SEMI_FITTED Then
            AddLineBP(RBArmDepth, RBSideWaist)
        End If
        If udtStyle.WaistFit = FIT_FITTED Then
            RBSideWaist.Y = RBArmDepth.Y
        End If
        Call DrawCollectionsSheathBackSkirt(RBSideWaist, BHip, iLayerNum, colLayerColor)

        dpP0.X = RArmscyeTop.X
        dpP0.Y = RArmscyeTop.Y - 1
        Call AddArcBP(RArmscyeTop, dpP0, P)
        Call LocatePtArc(P, dpP0, RArmscyeTop, -(1 / 4), dpP1)
        Call AddArcBP(P, dpP1, BSideHip)

        dpP0.X = -(gdBodyWidth - (3))
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, PIECE_BODICE_BACK)
        dpP0.X = -(gdBodyWidth - (3))
        dpP0.Y = BSideHip.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, PIECE_SKIRT_BACK)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_BACK, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_SKIRT_BACK, colUSBack, True)
        ' GetSeparatePiecesBackOffset supplies the bodice-back offset. The X used is kept in
        ' gdBackXOffset, and the skirt back goes 5 further left and 10 down.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(PIECE_BODICE_BACK, dpP0)
        gdBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        dpP0.Y = -10
        Call SeparatePieces(PIECE_SKIRT_BACK, dpP0)

    End Sub
    ''' <summary>
    ''' Builds a front whose bodice is split by a vee yoke into left and right yoke pieces, above a
    ''' skirt cut into a left front panel and a godet panel. It sets udtSetting.GodetHeight before
    ''' the final TriangleGodet call. Errors are reported through GeneralError and not rethrown.
    ''' </summary>
    Friend Sub SheathVYokeFront()
        Dim P2 As Point2d = New Point2d

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)
            ' FSideWaist is filled here but its X is replaced below by the arm-depth X.
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0

            ' The underarm lies Armdrop along the line from the chest point at Depth toward the
            ' hip at the fin length, and is then raised 0.5.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            FSideHip.X = FArmDepth.X
            ' The yoke's lower seam slopes. The left hip corner sits half the lower yoke depth
            ' below the waist and the right one 1.5 times it: LYokeDepth 4 gives -2 and -6.
            FSideHip.Y = -(udtSetting.LYokeDepth / 2)
            RFSideHip.X = -FArmDepth.X
            RFSideHip.Y = -(udtSetting.LYokeDepth + udtSetting.LYokeDepth / 2)

            FSideHem.X = FSideHip.X
            FSideHem.Y = FrontFinLength
            RFSideHem.X = -FSideHip.X
            RFSideHem.Y = FSideHem.Y

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)


            RNeckPt.X = -NeckPt.X
            RNeckPt.Y = NeckPt.Y
            RShoulderPt.X = -ShoulderPt.X
            RShoulderPt.Y = ShoulderPt.Y
            RArmscyeTop.X = -ArmscyeTop.X
            RArmscyeTop.Y = ArmscyeTop.Y
            RFArmDepth.X = -FArmDepth.X
            RFArmDepth.Y = FArmDepth.Y

            ' RYokePt takes the right neck X and the right armhole-top height. YokePt sits under
            ' the right underarm, 6 below the arm depth.
            RYokePt.X = RNeckPt.X
            RYokePt.Y = RArmscyeTop.Y

            YokePt.X = RFArmDepth.X
            YokePt.Y = FArmDepth.Y - 6


            ' P2 mirrors RYokePt onto the left half.
            P2.X = -RYokePt.X
            P2.Y = RYokePt.Y

            dpP0.X = RYokePt.X
            dpP0.Y = 0
            ' P0 is where the vertical through RYokePt, down to the waist line, meets the line
            ' from the left armhole top to YokePt.
            Call FindInt(RYokePt, dpP0, ArmscyeTop, YokePt, P0)

            ' P1 starts as the mirror of P0 and is then replaced by the intersection of
            ' ArmscyeTop–P0 with P2–P1. That places P1 on the same yoke line, on the left.
            P1.X = -P0.X
            P1.Y = P0.Y

            Call FindInt(ArmscyeTop, P0, P2, P1, P1)

            ' The centre-front mark P2Center is where x = 0, the segment from the waist up to Cf,
            ' meets the yoke line ArmscyeTop–P0.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf
            Call FindInt(dpP0, dpP1, ArmscyeTop, P0, P2Center)
            ' Layer slot 9 holds the left-shoulder yoke outline; slot 11, used next, holds the
            ' right yoke outline.
            Call GetLayer(iLayerNum, colLayerColor, 9)

            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            Call AddLineBP(NeckPt, RYokePt)

            Call AddLineBP(ArmscyeTop, P0)
            Call AddLineBP(RYokePt, P0)
            dpP0.X = P2Center.X
            dpP0.Y = P2Center.Y + 4
            Call DrawCF(dpP0, P2Center)

            Call GetLayer(iLayerNum, colLayerColor, 11)
            giFBodySide = RIGHT_PATTERN_NUM
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, ShoulderRight, ShoulderLeft)
            Call AddLineBP(RNeckPt, P2)
            Call AddLineBP(P2, P1)

            ' The right armhole points are recomputed by GetFrontArmholePoints before the right
            ' upper and lower armhole are drawn.
            Call GetFrontArmholePoints(ShoulderPt, FArmDepth, RArmscyeTop, RUarmMid, RLArmMid)
            Call DrawUpperFrontArmhole(RNeckPt, RShoulderPt, RUarmMid, RArmscyeTop)
            Call DrawLowerFrontArmhole(RArmscyeTop, RFArmDepth, RLArmMid)

            Call AddLineBP(RFArmDepth, YokePt)

            Call AddLineBP(YokePt, P1)
            dpP0.X = P2Center.X
            dpP0.Y = P2Center.Y + 4
            Call DrawCF(dpP0, P2Center)

            ' The left pattern side and layer slot 1 return for the remaining bodice piece bounded
            ' by the yoke and waist seam.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            giFBodySide = LEFT_PATTERN_NUM
            Call AddLineBP(ArmscyeTop, YokePt)
            Call DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)
            Call AddLineBP(FArmDepth, FSideHip)
            Call AddLineBP(YokePt, RFSideHip)

            Call AddLineBP(FSideHip, RFSideHip)

            dpP0.X = 0
            dpP0.Y = 0
            Call DrawCF(dpP0, P2Center)

            Call GetLayer(iLayerNum, colLayerColor, 7)

            ' The skirt is split at P0, FHip/2 along the sloped waist seam from the right hip
            ' corner. P0Center drops vertically from it to hem level.
            Locate(RFSideHip, FSideHip, FHip / 2, P0)
            P0Center.X = P0.X
            P0Center.Y = FSideHem.Y

            Call AddLineBP(FSideHip, FSideHem)
            Call AddLineBP(P0, P0Center)
            Call AddLineBP(FSideHip, P0)
            Call DrawHemline(FSideHem, P0Center)

            ' The hem allowance start is pushed SeamAll to the right of the panel corner before
            ' DrawStraightFrontHemAllowance is called.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = P0Center.X + udtSetting.SeamAll
                dpP0.Y = P0Center.Y
                Call DrawStraightFrontHemAllowance(False, dpP0, FSideHem)
            End If

            ' Layer slot 5 holds the godet panel: the shared split line, the right side and the
            ' hem.
            Call GetLayer(iLayerNum, colLayerColor, 5)

            Call AddLineBP(P0, P0Center)
            ' The godet height is the length of the vertical split line, stored before
            ' TriangleGodet runs.
            udtSetting.GodetHeight = LINELENGTH(P0, P0Center)
            Call AddLineBP(RFSideHip, RFSideHem)
            Call AddLineBP(P0, RFSideHip)

            Call DrawHemline(P0Center, RFSideHem)

            If udtSetting.SeamAll > 0 Then
                dpP1.X = RFSideHem.X + udtSetting.SeamAll
                dpP1.Y = RFSideHem.Y
                Call DrawStraightFrontHemAllowance(False, dpP1, P0Center)
            End If

            ' Each of the five pieces gets its own seam allowance when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_SKIRT_FRONT, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_SKIRT_FRONT_GODET, colUSSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_YOKE_FRONT_RIGHT, colYFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_YOKE_FRONT_LEFT, colYSFront, True)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = RYokePt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = RYokePt.Y + 2
            gsPieceName = "Right Yoke Front"
            Call DrawText(dpP0, PIECE_YOKE_FRONT_RIGHT)
            dpP0.X = RShoulderPt.X - 3
            dpP0.Y = RYokePt.Y + 2
            gsPieceName = "Left Yoke Front"
            Call DrawText(dpP0, PIECE_YOKE_FRONT_LEFT)
            dpP0.X = FSideHip.X + 2
            dpP0.Y = FSideHip.Y - 4
            gsPieceName = "Skirt Left Front"
            Call DrawText(dpP0, PIECE_SKIRT_FRONT)
            dpP0.X = P0.X + 2
            dpP0.Y = P0.Y - 2
            gsPieceName = "Skirt Right Front"
            Call DrawText(dpP0, PIECE_SKIRT_FRONT_GODET)

            ' The yokes move up by 4 and the skirt panels move down by 6, with X offsets of 14 and
            ' 6 keeping them apart.
            dpP0.X = 0
            dpP0.Y = 4
            Call SeparatePieces(PIECE_YOKE_FRONT_RIGHT, dpP0)
            dpP0.X = 14
            dpP0.Y = 4
            Call SeparatePieces(PIECE_YOKE_FRONT_LEFT, dpP0)
            dpP0.X = 0
            dpP0.Y = -6
            Call SeparatePieces(PIECE_SKIRT_FRONT, dpP0)
            dpP0.X = 6
            dpP0.Y = -6
            Call SeparatePieces(PIECE_SKIRT_FRONT_GODET, dpP0)

            Call TriangleGodet()

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a darted sheath front and skirt for both halves. FDarts chooses between a plain side
    ''' seam (0) and a side bust dart (any other value). The upper dart code and waist darts follow
    ''' the style settings. Errors are reported through GeneralError and not rethrown.
    ''' </summary>
    Friend Sub SheathBothSidesFront()
        Try

            giFBodySide = LEFT_PATTERN_NUM
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetCfNeckPoint(CfNeckPt)

            Depth = udtMeas.Cf / 3 * 2

            ' With no darts, the underarm is placed along the chest-to-hip line as in the other
            ' front routines. With darts, CalcSheathSideBustDart supplies the dart, the underarm
            ' and the waist points, and the arm depth is raised by twice BustAdj and republished.
            Select Case udtStyle.FDarts
                Case 0

                    Depth = udtMeas.Cf / 3 * 2
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

                    ' The fitted waist stays under the underarm; otherwise it sits 0.75 in from
                    ' the hip.
                    If udtStyle.WaistFit = FIT_FITTED Then
                        FSideWaist.X = FArmDepth.X
                    Else
                        FSideWaist.X = -(FHip - 0.75)
                    End If
                    FArmDepth.Y = FArmDepth.Y + 0.5
                    FSideWaist.Y = 0
                Case Else

                    Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
                    'Adjust Armdepth
                    gdpFArmDepth.X = FArmDepth.X
                    gdpFArmDepth.Y = FArmDepth.Y
                    If udtStyle.WaistFit = FIT_FITTED Then FSideWaist.X = SideBottom.X

            End Select

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)

            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Only dart styles 4, 5 and 6 recalculate the upper dart and the points around it.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            ' CalculateFrontRightSidePoints mirrors the shoulder, armhole and dart points, so it
            ' must follow the calculations above and come before any right-half drawing.
            Call CalculateFrontRightSidePoints()

            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' Upper darts are drawn for styles 1, 2, 4 and 5; style 6 recalculates but draws none
            ' here.
            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop,
                    ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            giFBodySide = RIGHT_PATTERN_NUM

            ' The centre-front neck curve joins the left neck point to the right one, with a
            ' control point 0.25 to the right of CfNeckPt.
            dpP1.X = CfNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y
            Call AddArcBP(CfNeckPt, dpP1, RNeckPt)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    Call DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop,
                    RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            End Select
            Call DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            Call DrawSheathFrontSkirt(RFSideWaist, FHip, iLayerNum, colLayerColor)

            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a sheath back and skirt for both halves against centre back. CalcBackArmDepth reads
    ''' gdFSideseamLength, so a front routine must publish it first. There is no exception handler.
    ''' </summary>
    Friend Sub SheathBothSidesBack()

        giBBodySide = LEFT_PATTERN_NUM
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' GetBackSideWaist fills BSideWaist, but its X is replaced below by the 0.75-in-from-hip
        ' rule.
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Call GetCbNeckPoint(CbNeckPt)

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' CalcBackArmDepth receives the front sideseam length with the side waist and the
        ' preliminary underarm at Depth.
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The centre-back neck curve bows 0.5 toward the left neck point; the right half uses
        ' -0.5.
        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y
        Call AddArcBP(CbNeckPt, dpP0, BNeckPt)
        Call DrawBackShoulderLine(BNeckPt, ShoulderPt)
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' CalculateBackLeftSidePoints must follow CalcBackArmhole because it reflects the armhole
        ' points that call produces.
        Call CalculateBackLeftSidePoints()
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        Call DrawSheathBackSideseam(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        ' The left back skirt is skipped for BRIDAL garments.
        If giGarmentType <> BRIDAL Then
            Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If
        giBBodySide = RIGHT_PATTERN_NUM
        dpP0.X = CbNeckPt.X - 0.5
        dpP0.Y = CbNeckPt.Y
        Call AddArcBP(CbNeckPt, dpP0, RNeckPt)
        Call DrawLeftBackShoulderLine(RNeckPt, RShoulderPt)
        Call DrawBackArmhole(RNeckPt, RShoulderPt, BChest, RBArmDepth, RUarmMid, RArmscyeTop, RLArmMid)
        Call DrawSheathBackSideseam(RBArmDepth, RBSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        Call DrawSheathBackSkirt(RBSideWaist, BHip, iLayerNum, colLayerColor)
        ' The label sits 3 inside centre back and 2 above Depth before the bodice back is moved by
        ' the shared back offset.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, PIECE_BODICE_BACK)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_BACK, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(PIECE_BODICE_BACK, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
#End Region
#Region "Sheath Dolman Sleeves Both Sides"
    ''' <summary>
    ''' Draws a sheath front with no bust dart for both halves. The underarm is placed as in the
    ''' undarted case of SheathBothSidesFront, the sideseam length is published, and the right skirt
    ''' is omitted for BRIDAL garments. Errors are reported through GeneralError and not rethrown.
    ''' </summary>
    Friend Sub SheathBothSidesNoDartsFront()

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cf / 3 * 2

            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' A fitted waist replaces the X from GetFrontSideWaist with the underarm X so the side
            ' seam is vertical.
            If udtStyle.WaistFit = FIT_FITTED Then FSideWaist.X = FArmDepth.X
            FArmDepth.Y = FArmDepth.Y + 0.5
            FSideWaist.Y = 0

            'Store the Sideseam Length
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Mirroring runs after CalcFrontShoulderPt and CalcFrontArmhole so the right points
            ' come from the fresh left values.
            Call CalculateFrontRightSidePoints()
            Call DrawBustPt(0)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            giFBodySide = RIGHT_PATTERN_NUM
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            Call DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            If giGarmentType <> BRIDAL Then
                Call DrawSheathFrontSkirt(RFSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)
            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a dolman front where the sleeve continues the shoulder line to the wrist, for both
    ''' halves. It publishes gdFShLth, gdFinWrist and gdFArmLength, which the dolman back reads. The
    ''' right half is made by negating the shared points in place, so the left values are gone once
    ''' the right half starts. Errors are reported through GeneralError and not rethrown.
    ''' </summary>
    Friend Sub SheathDolmanBothSidesFront()
        Dim FinWristWidth As Double = udtSetting.ButtonWidth * 2 + (3 / 8)

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cf / 3 * 2

            ' The dolman underarm sits lower than the fitted version: 2 plus Armdrop below Depth.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The wrist top lies SleeveLength + 6 + gdFShLth along the neck-to-shoulder line,
            ' using the gdFShLth value current at entry.
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' The wrist bottom first goes SleeveHemCir/2 back toward the neck and is then swung at
            ' gdRAngle about TopWristPt. The wrist edge is therefore square to the sleeve top
            ' line; a hem circumference of 10 gives an edge of 5.
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            Call DrawBustPt(BustAdj)

            ' The shoulder mark is re-placed gdFShLth from the neck along the sleeve top line.
            Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)

            Call FilledRectangleMarking(ShoulderPt)

            Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, PIECE_BODICE_FRONT, colUFront)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            ' A detachable sleeve hands the whole sleeve outline to ConvertibleDolmanSleeveFront;
            ' otherwise the top line and wrist edge are drawn directly.
            If udtStyle.SleeveDetachable Then
                Call ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderPt, MidSidePt, FArmDepth)
            Else
                Call DrawFrontShoulderLine(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If

            ' gdFinWrist is twice the drawn wrist edge, giving the full wrist circumference from
            ' the half edge.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)

            ' After the in-place negation, the same field names (FArmDepth, FSideWaist and the
            ' wrist points) refer to the right half.
            giFBodySide = RIGHT_PATTERN_NUM
            Call CalculateDolmanFrontRightSidePoints()

            Call DrawBustPt(BustAdj)
            Call AddLineBP(NeckPt, TopWristPt)
            Call AddLineBP(TopWristPt, BottomWristPt)
            Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, PIECE_BODICE_FRONT, colUFront)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If giGarmentType <> BRIDAL Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)

            ' A gusset is drawn only for KimonoStyle 2.
            If udtStyle.KimonoStyle = 2 Then
                Call DrawGusset()
            End If

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Dolman back counterpart, reflected about centre back. It reads gdFShLth from the dolman
    ''' front, so that routine must run first. There is no exception handler.
    ''' </summary>
    Friend Sub SheathDolmanBothSidesBack()
        Dim FinWristWidth As Double = udtSetting.ButtonWidth + 0.25

        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' DrawNecklineBack gets the back fin length and piece number 104; layer slot 2 is then
        ' requested again.
        Call DrawNecklineBack(BackFinLength, 104, colUBack)

        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        ' Both calls put the shoulder mark gdFShLth from the neck on the same sleeve top line; the
        ' second one sets the final value.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        Call FilledRectangleMarking(ShoulderPt)
        Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

        ' The wrist edge is swung with +gdRAngle, the opposite sign from the front, because the
        ' back half faces the other way.
        Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, PIECE_BODICE_BACK, colUBack)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        ' With a cuff, a detachable sleeve gets its placket on piece 127; a sewn-in sleeve gets it
        ' on the bodice back.
        If udtStyle.SleeveDetachable Then
            Call ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            If udtStyle.SleeveCuff > 0 Then
                Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 127, colSleeveShortBack)
            End If
        Else
            Call DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            Call AddLineBP(TopWristPt, BottomWristPt)

            If udtStyle.SleeveCuff > 0 Then
                Call DolmanSleevePlacket(TopWristPt, BottomWristPt, PIECE_BODICE_BACK, colUBack)
            End If
        End If

        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)

        If giGarmentType <> BRIDAL Then
            Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"

        Call DrawText(dpP0, PIECE_BODICE_BACK)

        ' CalculateDolmanBackLeftSidePoints rewrites NeckPt, the wrist points and MidSidePt in
        ' place, so the following lines draw the reflected half.
        giBBodySide = RIGHT_PATTERN_NUM
        Call CalculateDolmanBackLeftSidePoints()

        Call AddLineBP(NeckPt, TopWristPt)
        Call AddLineBP(TopWristPt, BottomWristPt)
        Call DolmanUnderarmSeamBack(RBArmDepth, RBSideWaist, BottomWristPt, MidSidePt, PIECE_BODICE_BACK, colUBack)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType <> BRIDAL Then
            Call DrawSheathBackSkirt(RBSideWaist, BHip, iLayerNum, colLayerColor)
        End If
        ' Seams are added only for non-BRIDAL garments with SeamAll positive.
        If giGarmentType <> BRIDAL And udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_BACK, colUBack, True)
        ' The back is pushed left by twice (SleeveLength + 10) to clear the sleeves; that X is
        ' kept as gdBackXOffset.
        dpP0.X = -((udtSetting.SleeveLength + 10) * 2)
        dpP0.Y = 0
        Call SeparatePieces(PIECE_BODICE_BACK, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

#End Region
#Region "Vee Yoke Bodice"
    ''' <summary>
    ''' Draws a bodice-only front (fin lengths from GetDressWaistLength) with a normal left half and
    ''' an asymmetric dart arrangement on the right half built by CalcSheathAsymmetricDarts. It
    ''' republishes gdFSideseamLength and gdpFSideWaist. Errors are reported through GeneralError
    ''' and not rethrown.
    ''' </summary>
    Friend Sub BodiceAsymmetricDartsFront()
        Dim UDPt1 As Point2d = New Point2d
        Dim UDPt2 As Point2d = New Point2d
        Dim UDLth As Double = 0
        Dim MidArmDepth As Point2d = New Point2d
        Dim MidSideWaist As Point2d = New Point2d
        Dim RFMidArmDepth As Point2d = New Point2d
        Dim RFMidSideWaist As Point2d = New Point2d

        Try
            giFBodySide = LEFT_PATTERN_NUM

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cf / 3 * 2

            ' The side bust dart gives the dart angle; the underarm is raised by twice BustAdj and
            ' published before the armhole is calculated.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'Adjust Armdepth
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            If udtStyle.WaistFit = FIT_FITTED Then FSideWaist.X = SideBottom.X

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)


            giFBodySide = RIGHT_PATTERN_NUM

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalculateFrontRightSidePoints()
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            Call CalcSheathAsymmetricDarts(SideTop, SideBottom, FUDartPoint, SideDartAngle, FArmDepth, FSideWaist, ArmscyeBottom, LArmMid, MidArmDepth, MidSideWaist, RArmscyeBottom, RLArmMid, RFArmDepth, RFSideWaist, RFUDartPoint)
            ' The waist ends are forced to ±FWaist at the height CalcSheathAsymmetricDarts chose
            ' for MidSideWaist.
            MidSideWaist.X = -FWaist
            FSideWaist.X = -FWaist
            FSideWaist.Y = MidSideWaist.Y
            RFSideWaist.X = FWaist
            RFSideWaist.Y = MidSideWaist.Y
            ' MidArmDepth first moves to the same distance from the right dart point as
            ' MidSideWaist. It then slides along the line from FArmDepth to sit at the current
            ' gdFSideseamLength from the underarm.
            UDLth = LINELENGTH(RFUDartPoint, MidSideWaist)
            Call Locate(RFUDartPoint, MidArmDepth, UDLth, MidArmDepth)
            Call Locate(FArmDepth, MidArmDepth, gdFSideseamLength, MidArmDepth)

            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            ' The right waist dart apex is UFDartLength from RFUDartPoint toward the midpoint of
            ' MidArmDepth and MidSideWaist. The armhole dart apex is UFDartLength from FUDartPoint
            ' toward the midpoint of the right armhole top and bottom.
            Call LocateMid(MidArmDepth, MidSideWaist, RFMidSideWaist)
            Call Locate(RFUDartPoint, RFMidSideWaist, udtSetting.UFDartLength, RFMidSideWaist)
            Call LocateMid(RArmscyeTop, RArmscyeBottom, RFMidArmDepth)
            Call Locate(FUDartPoint, RFMidArmDepth, udtSetting.UFDartLength, RFMidArmDepth)
            Call LocateMid(MidArmDepth, RFMidSideWaist, P0)

            Call LocateMid(MidSideWaist, RFMidSideWaist, P1)
            Call LocateMid(RArmscyeTop, RFMidArmDepth, UDPt1)
            Call LocateMid(RArmscyeBottom, RFMidArmDepth, UDPt2)
            ' Each dart-leg midpoint is raised 0.25 so the legs are drawn as slight arcs rather
            ' than straight lines.
            P0.Y = P0.Y + 0.25
            P1.Y = P1.Y + 0.25
            UDPt1.Y = UDPt1.Y + 0.25
            UDPt2.Y = UDPt2.Y + 0.25
            Call AddArcBP(MidArmDepth, P0, RFMidSideWaist)

            Call AddArcBP(MidSideWaist, P1, RFMidSideWaist)

            Call AddArcBP(RArmscyeTop, UDPt1, RFMidArmDepth)

            Call AddArcBP(RArmscyeBottom, UDPt2, RFMidArmDepth)

            Call AddLineBP(FArmDepth, MidArmDepth)
            ' The sideseam length is recomputed from the final side seam and published for the
            ' back.
            gdFSideseamLength = LINELENGTH(FArmDepth, MidArmDepth)
            Call AddLineBP(RFArmDepth, RFSideWaist)
            Call AddLineBP(FSideWaist, RFSideWaist)
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"

            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)


        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Draws a bodice-only front in which the left and right waist darts meet at a shared
    ''' centre-waist point. The left dart apex comes from GetFrontDartPoint and the right apex is
    ''' its mirror. CalcIntersectingFrontDarts supplies the side and waist points. Errors are
    ''' reported through GeneralError and not rethrown.
    ''' </summary>
    Friend Sub BodiceIntersectingDartsFront()
        Dim Extension As Double = 0
        Dim MidArmDepth As Point2d = New Point2d
        Dim RMidSideBottom As Point2d = New Point2d
        Dim LUDartPoint As Point2d = New Point2d
        Dim LLDartPoint As Point2d = New Point2d
        Dim RMidSideTop As Point2d = New Point2d
        Dim MidSideWaist As Point2d = New Point2d
        Dim RMidSideWaist As Point2d = New Point2d
        Dim CenterWaist As Point2d = New Point2d


        Try
            giFBodySide = LEFT_PATTERN_NUM
            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(LUDartPoint, LLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cf / 3 * 2
            ' The lower dart point is overwritten with the mirror of the upper one so that each
            ' half has a matching apex.
            LLDartPoint.X = -LUDartPoint.X
            LLDartPoint.Y = LUDartPoint.Y
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(LUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'Adjust Armdepth
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' The waist is set to the measured front waist rather than the value from the dart
            ' calculation.
            FSideWaist.X = -FWaist

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            Call DrawBustPt(BustAdj)
            Call DrawFrontDartsShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call CalcIntersectingFrontDarts(SideTop, SideBottom, LUDartPoint, SideDartAngle, FArmDepth, FSideWaist, MidArmDepth,
                                        RMidSideBottom, RMidSideTop, MidSideWaist, RMidSideWaist, CenterWaist)

            Call AddLineBP(FArmDepth, MidArmDepth)
            ' The dart centre is the midpoint of the waist edge between CenterWaist and
            ' MidSideWaist. The apex is UFDartLength from the bust point toward it, and marking
            ' lines run from the apex to both ends of that edge.
            Call LocateMid(CenterWaist, MidSideWaist, P0)
            Call Locate(LUDartPoint, P0, udtSetting.UFDartLength, P1)
            Call DrawMarkings(P1, MidSideWaist)
            Call DrawMarkings(P1, CenterWaist)
            Call DrawDartCenter(P0, P1)
            Call AddLineBP(MidSideWaist, MidArmDepth)
            Call AddLineBP(CenterWaist, MidSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, MidArmDepth)

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            ' Layer 100 and colour colUFront are set directly on the CAD object rather than
            ' through GetLayer.
            Call gActiveCAD.SetLayer(-1, 100)
            Call gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = RIGHT_PATTERN_NUM

            ' The shoulder and neckline are recalculated under the right pattern side before the
            ' points are mirrored.
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)
            Call CalculateFrontRightSidePoints()
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            Call LocateMid(CenterWaist, RMidSideWaist, P0)
            Call Locate(LLDartPoint, P0, udtSetting.UFDartLength, P1)
            Call DrawMarkings(P1, RMidSideWaist)
            Call DrawMarkings(P1, CenterWaist)
            Call DrawDartCenter(P0, P1)

            Call AddLineBP(RMidSideWaist, RMidSideBottom)
            Call AddLineBP(CenterWaist, RMidSideWaist)
            Call AddLineBP(RFArmDepth, RMidSideTop)
            Call AddLineBP(RMidSideBottom, RMidSideTop)

            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"

            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Draws a bodice-only front with a side bust dart on the left and a gathered right half, using
    ''' AsymmetricBodiceNecklines for both necklines. The sideseam length published is the sum of
    ''' the two side-seam segments around the dart. Errors are reported through GeneralError and not
    ''' rethrown.
    ''' </summary>
    Friend Sub BodiceIntersectingGatheredFront()
        Dim Extension As Double = 0
        Dim MidSideWaist As Point2d = New Point2d
        Dim MidSideTop As Point2d = New Point2d
        Dim LUDartPoint As Point2d = New Point2d
        Dim LLDartPoint As Point2d = New Point2d
        Dim ACPLth0 As Double = 0
        Dim ACPLth1 As Double = 0


        Try
            giFBodySide = LEFT_PATTERN_NUM
            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(LUDartPoint, LLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cf / 3 * 2
            LLDartPoint.X = -LUDartPoint.X
            LLDartPoint.Y = LUDartPoint.Y
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(LUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'Adjust Armdepth
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            If udtStyle.WaistFit = FIT_FITTED Then FSideWaist.X = SideBottom.X

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call AsymmetricBodiceNecklines(SideDartAngle, BustAdj, FrontFinLength, BackFinLength, iLayerNum, colLayerColor)
            Call DrawBustPt(BustAdj)
            Call DrawFrontDartsShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Call AddLineBP(FArmDepth, SideTop)
            ' The dart gap is left out of the sideseam length: only underarm to dart top and dart
            ' bottom to waist are counted.
            ACPLth0 = LINELENGTH(FArmDepth, SideTop)
            Call AddLineBP(SideBottom, FSideWaist)
            ACPLth1 = LINELENGTH(SideBottom, FSideWaist)
            gdFSideseamLength = ACPLth0 + ACPLth1

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            Call gActiveCAD.SetLayer(-1, 100)
            Call gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = RIGHT_PATTERN_NUM
            Call CalculateFrontRightSidePoints()
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            ' MidSideTop is placed gdFSideseamLength from the underarm toward its previous
            ' position, then MidSideWaist is placed twice FWaist from MidSideTop.
            Call Locate(FArmDepth, MidSideTop, gdFSideseamLength, MidSideTop)
            Call Locate(MidSideTop, MidSideWaist, FWaist * 2, MidSideWaist)

            If udtSetting.SeamAll > 0 Then AddSeams(PIECE_BODICE_FRONT, colUFront, True)
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"

            Call DrawStyleText(dpP0, PIECE_BODICE_FRONT)

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ErrorString, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Completes the left front below the waist (hip, mid-hip and hem points) and the sideseam
    ''' length, then fills every right-front point by negating X. It must run after the shoulder,
    ''' armhole and dart points are calculated.
    ''' </summary>
    Private Sub CalculateFrontRightSidePoints()

        ' A fitted waist drops the hip straight below the waist: at the dart bottom for dart
        ' styles 1 and 2, otherwise at the underarm. Any other fit puts the hip at -FHip.
        Select Case udtStyle.WaistFit
            Case FIT_FITTED
                Select Case udtStyle.FDarts
                    Case 1, 2
                        FSideWaist.X = SideBottom.X
                    Case Else
                        FSideWaist.X = FArmDepth.X
                End Select
                FSideHip.X = FSideWaist.X
            Case Else
                FSideHip.X = -FHip
        End Select

        FSideHip.Y = -udtSetting.HipDepth
        FMidHip.X = FSideHip.X
        ' The mid-hip control point sits 0.25 above the hip corner and shapes the waist-to-hip
        ' curve.
        FMidHip.Y = FSideHip.Y + 0.25

        ' Hemline sweep 2 flares the hem outward by HemFlare. For example, a hip X of -10 with a
        ' flare of 2 gives a hem X of -12.
        Select Case udtStyle.HemlineSweep
            Case 2
                FSideHem.X = FSideHip.X - udtSetting.HemFlare
            Case Else
                FSideHem.X = FSideHip.X
        End Select
        FSideHem.Y = FrontFinLength
        ' With darts, the sideseam length skips the dart opening by adding the segment above and
        ' the segment below it.
        Select Case udtStyle.FDarts
            Case 0
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                gdFSideseamLength = LINELENGTH(FArmDepth, SideTop) + LINELENGTH(SideBottom, FSideWaist)
        End Select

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

        ' When fitted, the right hip follows the already mirrored right waist X; otherwise it sits
        ' at +FHip, the mirror of the left hip.
        Select Case udtStyle.WaistFit
            Case FIT_FITTED
                ''Right Side
                If udtStyle.FDarts <> 0 Then FSideWaist.X = SideBottom.X

                ''Left Side
                RFSideHip.X = RFSideWaist.X
            Case Else
                ''Left Side
                RFSideHip.X = FHip

        End Select

        RFSideHip.Y = -udtSetting.HipDepth
        RFMidHip.X = RFSideHip.X
        RFMidHip.Y = RFSideHip.Y + 0.25

        ' The left hem X is negative, so its absolute value is its mirror image.
        RFSideHem.X = Math.Abs(FSideHem.X)
        RFSideHem.Y = FrontFinLength
    End Sub

    ''' <summary>
    ''' Completes the back hip, hem and centre-back hem points, then reflects the neck, shoulder,
    ''' underarm, waist and armhole points across x = -gdBodyWidth into the R fields. It must follow
    ''' CalcBackArmhole.
    ''' </summary>
    Private Sub CalculateBackLeftSidePoints()

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        ' The back hem sits straight below the hip, at the back fin length.
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        ' Centre-back hem is directly below the centre-back neck point.
        CbHem.X = CbNeckPt.X
        CbHem.Y = BackFinLength

        ' Each Flat value is the distance from centre back. For example, gdBodyWidth 30 and X =
        ' -24 give 6, which reflects to -36.
        Dim FlatBNeckPtX As Double = gdBodyWidth - Math.Abs(BNeckPt.X)
        Dim FlatShoulderPtX As Double = gdBodyWidth - Math.Abs(ShoulderPt.X)
        Dim FlatArmscyeTopX As Double = gdBodyWidth - Math.Abs(ArmscyeTop.X)
        Dim FlatUAMX As Double = gdBodyWidth - Math.Abs(UarmMid.X)
        Dim FlatLAMX As Double = gdBodyWidth - Math.Abs(LArmMid.X)
        Dim FlatSideWaist As Double = gdBodyWidth - Math.Abs(BSideWaist.X)

        RNeckPt.X = -(gdBodyWidth + FlatBNeckPtX)
        RNeckPt.Y = BNeckPt.Y
        RShoulderPt.X = -(gdBodyWidth + FlatShoulderPtX)
        RShoulderPt.Y = ShoulderPt.Y
        RBArmDepth.X = -(gdBodyWidth + BChest)
        RBArmDepth.Y = BArmDepth.Y

        ' A fitted right waist stays straight below the reflected underarm; otherwise the waist
        ' point is reflected like the others.
        If udtStyle.WaistFit = FIT_FITTED Then
            RBSideWaist.X = RBArmDepth.X
        Else
            RBSideWaist.X = -(gdBodyWidth + FlatSideWaist)
        End If

        RBSideWaist.Y = BSideWaist.Y
        RArmscyeTop.X = -(gdBodyWidth + FlatArmscyeTopX)
        RArmscyeTop.Y = ArmscyeTop.Y
        RUarmMid.X = -(gdBodyWidth + FlatUAMX)
        RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -(gdBodyWidth + FlatLAMX)
        RLArmMid.Y = LArmMid.Y

    End Sub
    ''' <summary>
    ''' Moves the dolman front points to the right half by negating X in place; Y stays the same. A
    ''' second call would restore the left values.
    ''' </summary>
    Private Sub CalculateDolmanFrontRightSidePoints()

        NeckPt.X = -NeckPt.X
        ShoulderPt.X = -ShoulderPt.X
        TopWristPt.X = -TopWristPt.X
        BottomWristPt.X = -BottomWristPt.X
        MidSidePt.X = -MidSidePt.X
        FArmDepth.X = -FArmDepth.X
        FSideWaist.X = -FSideWaist.X
        FUDartPoint.X = -FUDartPoint.X
        UarmMid.X = -UarmMid.X
        LArmMid.X = -LArmMid.X


    End Sub

    ''' <summary>
    ''' Reflects the dolman back points across x = -gdBodyWidth, rewriting NeckPt, the wrist points
    ''' and MidSidePt in place and filling the right underarm and waist fields.
    ''' </summary>
    Private Sub CalculateDolmanBackLeftSidePoints()
        Dim FlatBNeckPtX As Double
        Dim FlatSideFrontLinelth As Double
        Dim FlatMidSide As Double
        Dim FlatSideWaist As Double


        ' The neck distance from centre back is taken from the published back neck point, and the
        ' sleeve top length from the current neck-to-wrist line.
        FlatBNeckPtX = gdBodyWidth - Math.Abs(gdpBNeckPt.X)
        FlatSideFrontLinelth = LINELENGTH(NeckPt, TopWristPt)
        FlatMidSide = gdBodyWidth - Math.Abs(MidSidePt.X)
        FlatSideWaist = gdBodyWidth - Math.Abs(BSideWaist.X)

        NeckPt.X = -(gdBodyWidth + FlatBNeckPtX)
        NeckPt.Y = gdpBNeckPt.Y

        ' The wrist top is placed past the reflected neck by the full neck-to-wrist length,
        ' measured horizontally; the bottom wrist point shares its X and keeps its own Y.
        TopWristPt.X = -(gdBodyWidth + FlatSideFrontLinelth + FlatBNeckPtX)
        BottomWristPt.X = TopWristPt.X

        MidSidePt.X = -(gdBodyWidth + FlatMidSide)

        ' The right underarm is reflected using BChest directly; this equals the flat formula
        ' because BArmDepth.X is -(gdBodyWidth - BChest).
        RBArmDepth.X = -(gdBodyWidth + BChest)
        RBArmDepth.Y = BArmDepth.Y
        RBSideWaist.X = -(gdBodyWidth + FlatSideWaist)
        RBSideWaist.Y = BSideWaist.Y

    End Sub
#End Region

End Module
