Option Strict Off
Option Explicit On

Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars

''' <summary>
''' These fields are shared by every routine in the module and keep their values between calls. The
''' underarm routines overwrite LegLength, P0, P2, dpP0, dpP1 and dpP2, so a caller cannot rely on
''' those after calling them.
''' </summary>
Module modDecoDolmanStyles

    '************************************************************************************************************************
    'DESCRIPTION: Creates DHF deco dolman style patterns
    '************************************************************************************************************************
    Dim ShortTopPt As New modStructures.Point2d
    Dim ShortBottomPt As New modStructures.Point2d
    Dim MidSidePt As New modStructures.Point2d
    Dim BLDartPoint As New modStructures.Point2d
    Dim FLDartPoint As New modStructures.Point2d
    Dim BUDartPoint As New modStructures.Point2d ' Side back upper dart point
    Dim BArmDepth As New modStructures.Point2d
    Dim FArmDepth As New modStructures.Point2d
    Dim BustAdj As Double
    Dim SideDartAngle As Double
    Dim ShoulderLeft As New modStructures.Point2d ' ** Added for Kimono style seams
    Dim ShoulderRight As New modStructures.Point2d
    Dim NeckPt As New modStructures.Point2d
    Dim ShoulderPt As New modStructures.Point2d
    Dim LArmMid As New modStructures.Point2d
    Dim UarmMid As New modStructures.Point2d
    Dim BSideWaist As New modStructures.Point2d
    Dim SideDartCenter As New modStructures.Point2d
    Dim SideDartPt As New modStructures.Point2d
    Dim SideTop As New modStructures.Point2d
    Dim SideBottom As New modStructures.Point2d
    Dim WaistLeftDart As New modStructures.Point2d
    Dim WaistRightDart As New modStructures.Point2d
    Dim TopWristPt As New modStructures.Point2d
    Dim BottomWristPt As New modStructures.Point2d
    Dim BTopWristPt As New modStructures.Point2d
    Dim BBottomWristPt As New modStructures.Point2d
    Dim BHip As Double
    Dim BWDart As Double
    Dim BChest As Double
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim dpP0 As New modStructures.Point2d ' Control points for Bezier curves
    Dim dpP1 As New modStructures.Point2d ' Control points for Bezier curves
    Dim dpP2 As New modStructures.Point2d ' Control points for Bezier curves
    Dim MidShlth As New modStructures.Point2d
    Dim FChest As Double
    Dim FWDart As Double
    Dim Depth As Double
    Dim FHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim RFNeckPt As New modStructures.Point2d ' Low Rt Front Neck point
    Dim RFSideWaist As New modStructures.Point2d ' Low Rt side waist
    Dim RFSideHem As New modStructures.Point2d ' Low Rt side Hem
    Dim RFSideHip As New modStructures.Point2d ' Low Rt side Hip Point
    Dim FSideWaist As New modStructures.Point2d
    Dim P0 As New modStructures.Point2d
    Dim P1 As New modStructures.Point2d
    Dim P2 As New modStructures.Point2d
    Dim P4 As New modStructures.Point2d
    Dim Int1 As New modStructures.Point2d
    Dim LegLength As Double
    Dim FUDartPoint As New modStructures.Point2d
    Dim iLayerNum As Integer
    Dim colLayerColor As Color


    Friend Sub DecoDolmanFront()
        Dim BtnSeam As Double = udtSetting.ButtonWidth * 2 + 0.375

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFinLengthByStyle(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' *** Get FSideWaist using FWaist + UseFWaistDart
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Depth is two thirds of Cf. Example: Cf 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            ' Example: Depth 10 and Armdrop 1 put the arm depth at Y 7.
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' *** Get end of sleeve lengths
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' BottomWristPt is placed half the hem circumference from TopWristPt and then turned
            ' square to the sleeve line. Example: hem 10 gives a wrist line of 5.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            DrawBustPt(BustAdj)

            ' *** Get top of side seam
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            '  ***** WRITE UNDERARM SEAM ROUTINE
            DecoDolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 100, colUFront)
            DrawFrontShoulderLine(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            'Must check before drawing hemline as hemline deletes sleeve lines
            If udtStyle.SleeveCuff = eSleeveCuff.None Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            ' ShoulderPt was moved onto the NeckPt to TopWristPt line at the same distance from
            ' the neck, so this length matches the one used for the sleeve end.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The front wrist line doubled gives the full finished wrist. Example: 5 gives 10.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            ' ***** Name and Text the Piece = FRONT

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' ******** ADD SEAM ALLOWANCES ********

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' The gusset is drawn only for the two-column kimono style, after the seam allowances.
            If udtStyle.KimonoStyle = eStyleKimono.Twocolumn Then DrawGusset()
        Catch ex As Exception
            ' The error is reported with the method name and not rethrown. The back routines have
            ' no handler, so their exceptions reach the caller.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub


    Friend Sub DecoDolmanBack()
        ' *** Shoulder Dart Position adjusted 4 Jan 08, CFMTM Flag at Sub to mark
        Dim BtnSeam As Double = udtSetting.ButtonWidth + 0.25

        GetLayer(iLayerNum, colLayerColor, 2)
        GetFinLengthByStyle(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cf / 3 * 2

        ' Back arm depth X comes from the body width less the back chest, where the front uses
        ' -FChest directly.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' ** Get end of sleeve lengths
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' This also uses the front shoulder length gdFShLth, so DecoDolmanFront must run before
        ' this routine.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)

        ' *** Mark the shoulder point for shoulder slope correction
        FilledRectangleMarking(ShoulderPt)

        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        ' *** Make bottom of sleeve line square
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        DecoDolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 104, colUBack)

        DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)

        ' ** Added to draw proper sleeve for Deco Dolman Back Seamed style
        If udtStyle.SleeveCuff = eSleeveCuff.None Then
            DrawHemline(TopWristPt, BottomWristPt)
            DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            AddLineBP(TopWristPt, BottomWristPt)
        End If

        ' The placket is drawn only with a cuff, and after the hem line so it uses the final wrist
        ' points.
        If udtStyle.SleeveCuff > 0 Then
            DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack)
        End If

        ' ** Placed after sleeve lines are drawn (27 Mar 08)
        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)
        ' gdBackXOffset must equal the shift applied when the back is separated below, so change
        ' both together. Example: SleeveLength 20 gives -60.
        dpP0.X = -(udtSetting.SleeveLength + 10) * 2
        gdBackXOffset = dpP0.X

        ' ** This call adds the upper and lower dart segments
        DrawCollectionsSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        ' ***** Name and Text the Piece = BACK
        dpP0.X = -(gdBodyWidth - 6)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' *** Separate the Deco Dolman Back pattern from the front
        dpP0.X = -(udtSetting.SleeveLength + 10) * 2
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

    End Sub


    Friend Sub DecoDolmanShoulderPrincessFront()
        Dim BtnSeam As Double = udtSetting.ButtonWidth * 2 + 0.375

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFinLengthByStyle(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' *** Get FSideWaist using FWaist + UseFWaistDart
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' *** PLACE UPPER SHOULDER PRINCESS DART HERE
            '  ***** FIRST the SHOULDER (LEG STAGG) SEAM
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            ' *** Get Lower Waist Point
            FWDart = GetFrontDartWidth(FWaist, FHip)
            ' The dart legs sit half the dart width either side of the dart point, on the waist
            ' line. Example: dart point X -4 and FWDart 1 give -3.5 and -4.5.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            ' *****    WRITE MAIN FRONT COLLECTION
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The princess seam meets the shoulder at its midpoint plus ShoulderDartPos. Example:
            ' shoulder 5 and ShoulderDartPos 0.25 give 2.75 from the neck.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos

            ' *** Get Shoulder Point
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight) 'Real shoulder point
            ' Both seam lines meet the shoulder at one point, so no shoulder width is taken out.
            ShoulderLeft.X = ShoulderRight.X ' *** added for Kimono style seams 26 Sept 07
            ShoulderLeft.Y = ShoulderRight.Y ' *** added for Kimono style seams 26 Sept 07

            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)

            ' Notches 2 units from the dart point on each leg of the main front.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' *** FINISHED THE PRINCESS DART FROM SHLDPT LOWER BUST PT THEN TO LOWER
            '  ***** THEN DRAW THE LEFT SIDE OF THE DART
            GetLayer(iLayerNum, colLayerColor, 7)
            ' The side front leg stops 2 short of the dart point. An arc through P2, 1.75 along
            ' the waist leg, then rounds the turn from P0 to P1 instead of leaving a sharp point.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            FilledRectangleMarking(ShoulderPt)

            ' *** WRITE UNDERARM SEAM ROUTINE
            DecoDolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 102, colUSFront)
            ' Picked again because the underarm routine just switched the active CAD layer to 102.
            GetLayer(iLayerNum, colLayerColor, 7)
            DrawFrontShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            GetLayer(iLayerNum, colLayerColor, 7)

            ' ** Must check before drawing hemline as hemline deletes sleeve lines
            If udtStyle.SleeveCuff = eSleeveCuff.None Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            GetLayer(iLayerNum, colLayerColor, 7)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            ' Measured after the underarm routine because that routine can move FSideWaist when
            ' WaistFit is 2 or an inset style is chosen.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            DrawCollectionsSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            ' ***** Name and Text the Piece = FRONT

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)


            ' ***** Name and Text the Piece = SIDE FRNT
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' ******** ADD SEAM ALLOWANCES ********

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            ' Each piece gets its allowance by its own layer number, before the side front is
            ' moved below.
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            ' *** Separate the PRINCESS SIDE FRONT from the MAIN FRONT PIECE
            ' ********** SIDE FRONT requires the princess dart center to be closed
            ' ********** so the overlap is under the MAIN FRONT
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(102, dpP0)
            ' ************************************************************************

            If udtStyle.KimonoStyle = eStyleKimono.Twocolumn Then DrawGusset()
        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try

    End Sub


    Friend Sub DecoDolmanShoulderPrincessBack()
        Dim BtnSeam As Double = udtSetting.ButtonWidth + 0.25

        GetLayer(iLayerNum, colLayerColor, 2)
        GetFinLengthByStyle(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cf / 3 * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        BWDart = GetBackDartWidth(BWaist, BHip)

        ' *** Get Lower Waist Point
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0

        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' ** modified for Deco Dolman 13 Aug 07

        ' *****    WRITE MAIN BACK COLLECTION
        DrawNecklineBack(BackFinLength, 104, colUBack)
        ' ** Added 13 Feb 2008
        GetLayer(iLayerNum, colLayerColor, 2)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' gdFShLth is the front shoulder length set by the front routine. The back never measures
        ' its own, so the front has to be drafted first or the sleeve end uses an old or zero
        ' length.
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' *** Added 13 Feb 2008 new code

        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        ' Same seam position rule as the princess front: half the shoulder length plus
        ' ShoulderDartPos.
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        ShoulderLeft.X = ShoulderRight.X
        ShoulderLeft.Y = ShoulderRight.Y

        ' *** End 13 Feb 2008 new code


        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP0.X = BUDartPoint.X
        ' A point 0.25 off the dart point in Y fixes the bend of the arc up to the shoulder. The
        ' right leg repeats it below.
        dpP0.Y = BUDartPoint.Y + 0.25
        AddArcBP(BUDartPoint, dpP0, ShoulderLeft)
        GetLayer(iLayerNum, colLayerColor, 8)
        FilledRectangleMarking(ShoulderPt)

        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        ' The back turns by +gdRAngle while the front turns by -gdRAngle. Flipping the sign puts
        ' the wrist point on the other side of the sleeve line.
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        AddLineBP(WaistRightDart, BUDartPoint)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        AddArcBP(BUDartPoint, dpP0, ShoulderRight)

        ' ***** Add Grainline Through Mid Dart or Pleat Line
        dpP0.X = WaistRightDart.X + 2
        dpP0.Y = gdpBArmDepth.Y + 2
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 2
        DrawGrainline(dpP0, dpP1)

        ' ***** WRITE UNDERARM SEAM ROUTINE
        DecoDolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 105, colUSBack)

        GetLayer(iLayerNum, colLayerColor, 8)

        DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)

        GetLayer(iLayerNum, colLayerColor, 8)
        ' **** SMALL PRINTER LIMITATIONS ON LINE FILL BETWEEN HEM AND BICEP
        If udtStyle.SleeveCuff = eSleeveCuff.None Then
            DrawHemline(TopWristPt, BottomWristPt)
            DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)

        Else
            AddLineBP(TopWristPt, BottomWristPt)
        End If
        ' ** 26 Jan 2009 relocate to draw cuff after hemlines are drawn/adjusted 
        If udtStyle.SleeveCuff > 0 Then
            DolmanSleevePlacket(TopWristPt, BottomWristPt, 105, colUSBack)
        End If

        GetLayer(iLayerNum, colLayerColor, 8)
        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)

        ' The skirt continues from the lower dart point BLDartPoint, while the bodice seams above
        ' use BUDartPoint.
        DrawCollectionsSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        ' ***** Name and Text the Piece = BACK
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' ***** Name and Text the Piece = SIDE BACK
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = Depth + 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        ' ******** ADD SEAM ALLOWANCES ********
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        ' *** Not required entirely by this style, but by the overall Deco Dolman
        ' *** Shoulder position adjusted 4 Jan 08, CFMTM Flag at Sub to mark
        If udtStyle.SleeveDetachable = True Then
            ' The detachable sleeve is moved first. Example: SleeveLength 20 gives -62. Layer 127
            ' moves only when the sleeve is detachable.
            dpP0.X = -(10 + ((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            SeparatePieces(127, dpP0)
        Else
            ' Nothing moves at this step; the value is only the start point for the side back.
            ' Example: SleeveLength 20 gives -57.
            dpP0.X = -(5 + ((udtSetting.SleeveLength + 6) * 2))
        End If

        ' *** Separate the SIDE BACK from the FULL BACK PIECE
        If udtStyle.SleeveDetachable = True Then
            ' The extra 6 places the side back past the detached sleeve. Example: -62 becomes -68.
            dpP0.X = dpP0.X - 6
        End If
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        ' ************************************************************************
        gdSideBackXOffset = dpP0.X

        ' *** Separate the FULL BACK from the SHOULDER SUPPORT PIECE
        ' Place the full back where it now begins due to this first test condition
        dpP0.X = dpP0.X - 3
        ' The full back goes 3 further than the side back, for example -68 to -71 or -57 to -60.
        ' gdBackXOffset records that final shift.
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the front underarm seam. FSideWaist and MidSidePt are ByRef and may be moved here, so
    ''' the caller's side waist after the call can differ from the one passed in. The parameters
    ''' hide the module fields with the same names.
    ''' </summary>
    Friend Sub DecoDolmanUnderarmSeamFront(ByVal FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal BottomWristPt As modStructures.Point2d, ByRef MidSidePt As modStructures.Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ' *** Replaces DecoDolmanFrontSeam
        ' *** Modified from DecoDolmanFrontSeam by eliminating Kimono Dolman
        ' *** sleeve control sections.
        ' *** Routine was written to replace this segment of code with a call to a 
        ' *** subroutine that separates code into sections that are common and different.

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.KimonoStyle
            Case 1

                '  ***** LOCATE 1/2 ARMDEPTH TO SIDEWAIST
                LegLength = LINELENGTH(FArmDepth, FSideWaist)
                ' P0 sits halfway down the side seam. MidSidePt is then placed toward the wrist at
                ' that same distance, not halfway along the sleeve line. Example: a side seam of 8
                ' puts both points 4 from the arm depth.
                Locate(FArmDepth, FSideWaist, LegLength / 2, P0)

                '  ***** LOCATE 1/2 ARMDEPTH TO THE LOW DOLMAN SIDE HIP
                Locate(FArmDepth, BottomWristPt, LegLength / 2, MidSidePt)

                '  ***** LOCATE MID POINT BETWEEN P0 AND MIDSIDE
                LocateMid(P0, MidSidePt, P2)
                ' P2 starts midway between P0 and MidSidePt and is then pulled halfway back toward
                ' the arm depth. This sets how far the underarm curve bends.
                LegLength = LINELENGTH(FArmDepth, P2)

                '  ***** LOCATE STILL THE UNDERARM CURVE
                Locate(P2, FArmDepth, LegLength / 2, P2)

                AddArcBP(P0, P2, MidSidePt)
                ' The line from the wrist to the curve is drawn only for an attached sleeve with
                ' no front yoke. Otherwise the underarm edge stops at MidSidePt.
                If udtStyle.SleeveDetachable = False And udtStyle.FYoke = False Then
                    AddLineBP(BottomWristPt, MidSidePt)
                End If

                ' WaistFit 2 straightens the side seam by moving the side waist to P0's X. Only
                ' the X of the global copy is updated.
                If udtStyle.WaistFit = 2 Then
                    FSideWaist.X = P0.X
                    gdpFSideWaist.X = FSideWaist.X
                End If

                ' *** Option 1: Add angle to centers of raglan insets to underarm seam

                Select Case udtStyleText.UStyle
                    ' UStyle must match this text exactly. Any other value falls to Case Else and
                    ' draws the plain side seam.
                    Case Is = "Teardrop Insets"
                        ' Inset styles move the side waist straight under the arm depth, at waist
                        ' level (Y = 0). They also copy it to gdpFSideWaist so later skirt drawing
                        ' starts from the new point.
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = 0
                        dpP0.X = FArmDepth.X
                        dpP0.Y = 2
                        AddLineBP(P0, dpP0)
                        dpP1.X = FArmDepth.X + 4
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        gdpFSideWaist.X = FSideWaist.X
                        gdpFSideWaist.Y = FSideWaist.Y

                    Case Is = "Diamond Insets"
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = 0
                        dpP0.X = FArmDepth.X
                        dpP0.Y = 3
                        AddLineBP(P0, dpP0)
                        dpP1.X = FArmDepth.X + 3
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        gdpFSideWaist.X = FSideWaist.X
                        gdpFSideWaist.Y = FSideWaist.Y
                    Case Else
                        AddLineBP(FSideWaist, P0)
                        DrawDiamondMarking(FSideWaist)
                End Select

                FilledCircleMarking(P0)
                FilledCircleMarking(MidSidePt)
            ' Straight underarm and side lines meet at a sharp arm depth corner instead of a
            ' curve.
            Case 2
                If udtStyle.SleeveDetachable = False Then
                    AddLineBP(BottomWristPt, FArmDepth)
                End If
                ' Notch one seam allowance from the arm depth on the sleeve edge. The triangle
                ' below marks the same distance on the side seam.
                Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)
                If udtStyle.WaistFit = 2 Then FSideWaist.X = FArmDepth.X
                AddLineBP(FSideWaist, FArmDepth)
                DrawDiamondMarking(FSideWaist)
                Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                DrawTriangleMarking(dpP0)
                Locate(FArmDepth, FSideWaist, 3, P0)
                Locate(FArmDepth, BottomWristPt, 3, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(FArmDepth, P2)
                ' LegLength reaches from P2 to FArmDepth, and the extra 3 carries P0 3 units past
                ' the corner. The marking drawn next therefore runs 3 units out from the arm
                ' depth.
                Locate(P2, FArmDepth, LegLength + 3, P0)
                DrawMarkings(FArmDepth, P0)
                CircleMarking(P0)
        End Select

    End Sub

    ''' <summary>
    ''' Mirrors the front underarm seam, but checks BYoke, builds its inset points toward negative
    ''' X, and also records gdpBArmDepth.
    ''' </summary>
    Friend Sub DecoDolmanUnderarmSeamBack(ByVal BArmDepth As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BottomWristPt As modStructures.Point2d, ByRef MidSidePt As modStructures.Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ' *** Replaces DecoDolmanBackSeam
        ' *** Modified from DecoDolmanFrontSeam by eliminating Kimono Dolman
        ' *** sleeve control sections.
        ' *** Routine was written to replace this segment of code with a call to a 
        ' *** subroutine that separates code into sections that are common and different.

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.KimonoStyle
            Case 1

                '  ***** LOCATE 1/2 ARMDEPTH TO SIDEWAIST
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)

                '  ***** LOCATE 1/2 ARMDEPTH TO THE LOW DOLMAN SIDE HIP
                Locate(BArmDepth, BottomWristPt, LegLength / 2, MidSidePt)

                '  ***** LOCATE MID POINT BETWEEN P0 AND MIDSIDE
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(BArmDepth, P2)

                '  ***** LOCATE STILL THE UNDERARM CURVE
                Locate(P2, BArmDepth, LegLength / 2, P2)

                AddArcBP(P0, P2, MidSidePt)
                If udtStyle.SleeveDetachable = False And udtStyle.BYoke = False Then
                    AddLineBP(BottomWristPt, MidSidePt)
                End If

                If udtStyle.WaistFit = 2 Then
                    BSideWaist.X = P0.X
                    gdpBSideWaist.X = BSideWaist.X
                End If

                ' *** Option 1: Add angle to centers of raglan insets to underarm seam

                Select Case udtStyleText.UStyle
                    Case Is = "Teardrop Insets"
                        BSideWaist.X = BArmDepth.X
                        BSideWaist.Y = 0
                        dpP0.X = BArmDepth.X
                        dpP0.Y = 2
                        ' The back teardrop uses one arc ending at Y = -2 through a point 4 in
                        ' negative X, where the front uses two straight lines.
                        dpP1.X = BArmDepth.X - 4
                        dpP1.Y = 0
                        dpP2.X = BArmDepth.X
                        dpP2.Y = -2
                        ' *** Use 40 Deg Arc to Dart
                        AddArcBP(dpP0, dpP1, dpP2)

                        AddLineBP(P0, dpP0)
                        gdpBArmDepth.X = BArmDepth.X
                        gdpBArmDepth.Y = BArmDepth.Y
                        gdpBSideWaist.X = BSideWaist.X
                        gdpBSideWaist.Y = BSideWaist.Y


                    Case Is = "Diamond Insets"
                        BSideWaist.X = BArmDepth.X
                        BSideWaist.Y = 0
                        dpP0.X = BArmDepth.X
                        dpP0.Y = 3
                        AddLineBP(P0, dpP0)
                        dpP1.X = BArmDepth.X - 3
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        gdpBArmDepth.X = BArmDepth.X
                        gdpBArmDepth.Y = BArmDepth.Y
                        gdpBSideWaist.X = BSideWaist.X
                        gdpBSideWaist.Y = BSideWaist.Y
                    Case Else
                        AddLineBP(BSideWaist, P0)
                        DrawDiamondMarking(BSideWaist)
                End Select

                FilledCircleMarking(P0)
                FilledCircleMarking(MidSidePt)
            Case 2
                If udtStyle.SleeveDetachable = False Then
                    AddLineBP(BottomWristPt, BArmDepth)
                End If
                Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)
                If udtStyle.WaistFit = 2 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)
                DrawDiamondMarking(BSideWaist)
                Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                DrawTriangleMarking(dpP0)
                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)
        End Select

    End Sub
End Module
