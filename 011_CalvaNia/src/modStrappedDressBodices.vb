' Drafts the bodice pieces of a strapped dress on CAD layers: a plain front, a front with a dart,
' a front with a waist dart, an armhole princess front with a side front, and matching backs. Each
' front routine first refreshes the shared measurement fields through the Get calls, derives the
' armhole and dart points, then draws lines and arcs and stores lengths in globals such as
' gdFSideseamLength, gdFArmTop and gdFHemline. The back routines read gdFSideseamLength, so their
' side seam matches a front only when a front routine has run before them. Every piece is drawn at
' positive X from a centre at 0 (front) or at negative X from a centre at -gdBodyWidth (back), and
' the finished back or side pieces are moved apart with SeparatePieces.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports FocusedTextBox

Module modStrappedDressBodices

    ''' <summary>
    ''' These fields are module-wide and keep their values between calls; each routine refreshes the
    ''' measurements it needs, but many points (LArmMid, FSideWaist, BArmDepth) are also overwritten
    ''' in place during a routine, so steps within one routine must stay in order.
    ''' </summary>
    Private FUDartPoint, FLDartPoint As Point2d 'Front dart points 1st CBE quadrant
    Private BLDartPoint, BUDartPoint As Point2d 'Back dart points 1st CBE quadrant
    Private BackFinLength As Double
    Private BNeckPt, FSideHem, BSideHem, BArmDepth As Point2d
    Private FSideHip, BSideHip As Point2d
    Private colLayerColor As Color
    ''' <summary>
    ''' Starts at -1 and is handed to GetLayer together with colLayerColor in the plain and dart
    ''' fronts.
    ''' </summary>
    Private iLayerNum As Integer = -1
    Private FChest, BChest As Double, BSideWaist As Point2d
    Private DartPt, FArmDepth As Point2d
    Private ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter, SideDartPt, WaistDartPt, WaistDartCenter, SideTop, SideBottom As Point2d
    Private Depth, FWaist As Double
    Private FSideWaist As Point2d
    Private LegLength As Double
    Private WaistLeftDart, WaistRightDart As Point2d
    ''' <summary>
    ''' Scratch points reused for label positions, strap ends, grainline ends and hem arc points;
    ''' their value only matters between the lines that set and use them.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    Private Int1, Int2 As Point2d
    ''' <summary>
    ''' Bust-side markers in the princess front, temporary seam point P0 in the gathered front.
    ''' </summary>
    Private P0, P1, P2, P3, P4, P5, P6, P7 As Point2d
    Private FrontFinLength, FHip, BHip As Double
    Private dAngle, BustAdj As Double
    Private BWaist, HemAllowance, FWDart, BWDart As Double
    ''' <summary>
    ''' Draws the plain front on layer 100 in colUFront. Any exception stops drawing and goes to
    ''' GeneralError with this method's name.
    ''' </summary>
    Friend Sub StrappedDressFront()

        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            ' Depth is two thirds of udtMeas.Cf, e.g. Cf 15 gives 10.
            Depth = udtMeas.Cf / 3.0# * 2.0#

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The angle at the bust dart point between the two side-dart legs; later variants turn
            ' points through it to move or close the dart.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Giving ArmscyeTop the intersection's X makes the segment drawn from it to
            ' gdpFArmscyeInt vertical.
            ArmscyeTop.X = gdpFArmscyeInt.X

            DrawBustPt(BustAdj)

            ' UarmMid sits 0.125 right of and 0.75 below the shoulder point, and serves only as
            ' the middle point for the arc length stored in gdFArmTop.
            UarmMid.X = gdpFShldPt.X + 0.125
            UarmMid.Y = gdpFShldPt.Y - 0.75

            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            ' The strap's top edge: a horizontal segment of udtSetting.StrapWidth running right
            ' from the armhole intersection.
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y

            AddLineBP(gdpFArmscyeInt, dpP0)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            'make the new module pass by reference up one level
            'so the arrays don't need to be referenced here

            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            EmpireFrontWaistline()

            'this calc is needed to avoid error when used with BodiceByYou
            'and for calculating the 1/2 chest measurement
            'on the refit 
            gdFWaistLength = FWaist

            ' Seam allowances are added only for a positive SeamAll; zero or a negative value
            ' leaves the piece without seams.
            If udtSetting.SeamAll > 0.0# Then
                AddSeams(100, colUFront, True)
            End If

            ' A ULength of 2 adds the belt piece.
            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            dpP0.X = FArmDepth.X + 2.0#
            dpP0.Y = FUDartPoint.Y + 3.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front with the side dart kept: armhole points are turned about the bust dart point so the
    ''' dart opens at the armhole, and the dart legs are drawn to a trimmed end point.
    ''' </summary>
    Friend Sub StrappedDressFrontDarts()

        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3.0# * 2.0#

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Rotate points about line to side dart
            'Don't use Function Rotate,setup angle first
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each point keeps its own distance from FUDartPoint, so the length is recomputed
            ' before each call. ArmscyeBottom is built from ArmscyeTop, so both dart legs start at
            ' the same radius from the dart point.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            DrawBustPt(BustAdj)

            UarmMid.X = gdpFShldPt.X + 0.125
            UarmMid.Y = gdpFShldPt.Y - 0.75

            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y

            AddLineBP(gdpFArmscyeInt, dpP0)

            ' The lower armhole arc is drawn after the turn, so gdFArmLength adds this turned arc
            ' to the upper part.
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            'establish final dart leg length based on bust point
            'project up to trim dart

            'Do an intersect for the final dart leg length

            FilledRectangleMarking(ArmscyeTop)
            ' DartPt comes back from TrueDartEnd and both legs below end at it, so the dart closes
            ' to one point.
            TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, FUDartPoint, DartPt)
            DrawDartLeg(ArmscyeTop, DartPt)
            DrawDartLeg(ArmscyeBottom, DartPt)

            ' A WaistFit of 2 gives the side waist the arm depth's X, making the side seam drawn
            ' next vertical.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)
            ' Back routines read this length to size their own side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpireFrontWaistline()

            'this calc is needed to avoid error when used with BodiceByYou
            'and for calculating the 1/2 chest measurement
            'on the refit 
            gdFWaistLength = FWaist

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(100, colUFront, True)
            End If

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            dpP0.X = FArmDepth.X + 2.0#
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the back on layer 104 in colUBack with no exception handling, so errors reach the
    ''' caller. Its side seam is sized by CalcBackArmDepth from gdFSideseamLength left by a front
    ''' routine.
    ''' </summary>
    Friend Sub StrappedDressBack()
        Dim dRadius As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cf / 3.0# * 2.0#

        ' Back coordinates run at negative X, e.g. gdBodyWidth 10 and BChest 9 give X -1.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' Without back torso darts the side waist is set straight from BWaist, overriding the
        ' value CalcEmpireBackDarts produced.
        If udtStyle.NumBTorsoDarts = 0 Then
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If

        ' Checked after the dart case, so a WaistFit of 2 wins and keeps the side seam vertical.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
        End If

        ' Only the X is published to gdpBSideWaist.
        gdpBSideWaist.X = BSideWaist.X

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        StrappedBackNecklines(BackFinLength, 104, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = gdpBArmscyeInt.X
        ' Halfway between shoulder and arm depth heights, shifted by BChestLevel, e.g. shoulder Y
        ' 16 and arm depth Y 10 give 13 plus BChestLevel.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2.0# + udtSetting.BChestLevel

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y

        AddLineBP(gdpBArmscyeInt, dpP0)

        ' Whatever X the earlier calls left in BArmDepth is replaced by the chest width, so the
        ' lower armhole and side seam end at that X.
        BArmDepth.X = -(gdBodyWidth - BChest)

        LArmMid.X = ArmscyeTop.X
        ' The lower armhole's middle point sits 0.25 below ArmscyeTop.
        LArmMid.Y = ArmscyeTop.Y - 0.25

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()

        'this calc is needed to avoid error when used with BodiceByYou
        'and for calculating the 1/2 chest measurement
        'on the refit
        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 3.0#)
        dpP0.Y = ArmscyeTop.Y - 2.0#
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(104, colUBack, True)
        End If

        If udtStyle.ULength = 2 Then
            BeltBack()
        End If

        ' The offset comes from GetSeparatePiecesBackOffset; layer 104 is moved by it and its X is
        ' kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Front whose side dart is closed into a waist dart: the side waist and left dart point are
    ''' turned the opposite way to the dart variant, then the waistline is drawn through them.
    ''' </summary>
    Friend Sub StrappedDressWaistFront()

        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3.0# * 2.0#

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Arm depth is lowered by twice the bust adjustment, e.g. BustAdj 0.25 lowers it by
            ' 0.5.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2.0#

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Depth = udtMeas.Cf / 3.0# * 2.0#

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            UarmMid.X = gdpFShldPt.X + 0.125
            UarmMid.Y = gdpFShldPt.Y - 0.75

            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y

            AddLineBP(gdpFArmscyeInt, dpP0)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' The side waist is published before the turn below, so gdpFSideWaist holds the
            ' unturned position.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
            ' Turning by minus SideDartAngle closes the side dart; WaistLeftDart starts from the
            ' global left dart point and FSideWaist is turned in place.
            LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, WaistLeftDart)

            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)
            ' Measured from the turned side waist, so the length already includes the closed dart.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpireFrontWaistlineForWaistDart(FSideWaist, WaistLeftDart)

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(100, colUFront, True)
            End If

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            dpP0.X = FArmDepth.X + 2.0#
            dpP0.Y = FUDartPoint.Y + 3.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Armhole princess front: the centre piece stays on layer 100 and the side front is drawn on
    ''' layer 102, with the seam from the armhole curving past the bust point to the left waist dart
    ''' point.
    ''' </summary>
    Friend Sub StrappedDressArmscyePrincessFront()

        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            FWDart = GetFrontDartWidth(FWaist, FHip)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3.0# * 2.0#

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The dart call runs twice; this first pass supplies the side points used for
            ' SideDartAngle, and the second pass below runs after arm depth is lowered.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2.0#
            Depth = udtMeas.Cf / 3.0# * 2.0#

            ' WaistRightDart and WaistLeftDart are copied from the globals this second pass
            ' leaves, so they reflect the lowered arm depth.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Rotate points about line to side dart
            'Don't use Function Rotate,setup angle first
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Same turn about the bust dart point as the dart variant, here producing the side
            ' front's armhole points.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            UarmMid.X = gdpFShldPt.X + 0.125
            UarmMid.Y = gdpFShldPt.Y - 0.75

            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y

            AddLineBP(gdpFArmscyeInt, dpP0)

            FilledRectangleMarking(ArmscyeTop)
            DrawBustPt(BustAdj)

            ' The centre front's princess line, straight from the armhole to the bust dart point.
            AddLineBP(ArmscyeTop, FUDartPoint)

            ' The Locate calls take FUDartPoint, a target and a distance of 2.0; the filled
            ' rectangles mark matching notches on the centre front's seam.
            Locate(FUDartPoint, ArmscyeTop, 2.0#, P0)
            Locate(FUDartPoint, WaistRightDart, 2.0#, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Everything from here to the waistline belongs to the side front layer.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Locate(FUDartPoint, ArmscyeBottom, 2.0#, P0)
            Locate(FUDartPoint, WaistLeftDart, 2.0#, P1)
            ' P2 at 1.75 is the arc's middle point, so the side front seam curves from P0 to P1
            ' around the bust point.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Grainline 3 right of arm depth, from arm depth down to 3 past the front finished
            ' length.
            dpP0.X = FArmDepth.X + 3.0#
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3.0#
            dpP1.Y = FrontFinLength + 3.0#
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            'this calc is needed to avoid error when used with BodiceByYou
            'and for calculating the 1/2 chest measurement
            'on the refit 
            gdFWaistLength = FWaist

            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4.0#
            dpP0.Y = FArmDepth.Y - 1.0#
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(102, colUSFront, True)
            End If

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            ' Only the side front layer is moved; the centre front stays where it was drawn.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Armhole princess back: the centre back on layer 104 and side back on layer 105, both sharing
    ''' the curved seam from the armhole to the back dart point.
    ''' </summary>
    Friend Sub StrappedDressArmscyePrincessBack()
        Dim dRadius As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3.0# * 2.0#
        BWDart = GetBackDartWidth(BWaist, BHip)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Starting side waist: BHip less 0.75 from the body width, at Y 0, before the dart
        ' calculation receives it.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0.0#

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' BArmDepth is moved along the side seam so its distance from BSideWaist equals the front
        ' side seam length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        'using the new coordinate for the back dart end point
        'we create a new parameter for finding the Shoulder point

        StrappedBackNecklines(BackFinLength, 104, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = gdpBArmscyeInt.X
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2.0# + udtSetting.BChestLevel


        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y

        AddLineBP(gdpBArmscyeInt, dpP0)

        ' The seam arc passes 0.1 right of and 0.25 above the dart point.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        ' The same arc is drawn again on layer 105 so the side back carries the identical seam.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
        End If

        gdpBSideWaist.X = BSideWaist.X

        AddLineBP(BArmDepth, BSideWaist)

        ' Grainline 3 left of arm depth, mirroring the front's.
        dpP0.X = BArmDepth.X - 3.0#
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3.0#
        dpP1.Y = BackFinLength + 3.0#
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        'this calc is needed to avoid error when used with BodiceByYou
        'and for calculating the 1/2 chest measurement
        'on the refit
        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 1.0#)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2.0#
        dpP0.Y = BUDartPoint.Y + 1.0#
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(104, colUBack, True)
        End If

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(105, colUSBack, True)
        End If

        If udtStyle.ULength = 2 Then
            BeltBack()
        End If

        ' The side back goes to the offset, and the back goes 3 further left at Y 0, e.g. offset X
        ' -20 puts the back at -23; both X values are kept for later use.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3.0#
        dpP0.Y = 0.0#
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Front for a gathered dress: no darts are drawn, the side seam is flared out to a hem, and
    ''' the back is drawn at the end within this Try, so its errors are reported under this method's
    ''' name.
    ''' </summary>
    Friend Sub StrappedDressGathersFront()

        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3.0# * 2.0#

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Depth = udtMeas.Cf / 3.0# * 2.0#

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2.0#

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            UarmMid.X = gdpFShldPt.X + 0.125
            UarmMid.Y = gdpFShldPt.Y - 0.75

            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y

            AddLineBP(gdpFArmscyeInt, dpP0)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            Select Case giGarmentType

                ' Garment type 3 flares by the side dart angle; every other type converts HemFlare
                ' times 1.3 into an angle over a vertical line of length Cf, e.g. HemFlare 2 gives
                ' 2.6.
                Case 3

                    dAngle = SideDartAngle
                Case Else

                    dpP0.X = 0.0#
                    dpP0.Y = 0.0#
                    dpP1.X = 0.0#
                    dpP1.Y = udtMeas.Cf
                    dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare * 1.3)

            End Select

            dpP1.X = FArmDepth.X
            dpP1.Y = 0.0#

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' P0, the bottom point turned by the dart angle, only supplies a provisional side seam
            ' length; it is not drawn.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)

            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)
            ' The side hem lies along the flared line, at the provisional length less
            ' FrontFinLength from arm depth.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength - FrontFinLength, FSideHem)

            AddLineBP(FArmDepth, FSideHem)
            ' Overwritten with the drawn length, which StrappedDressGathersBack then matches.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)

            dpP0.X = 0.0#
            dpP0.Y = FrontFinLength
            dpP1.X = -0.25
            dpP1.Y = FrontFinLength

            ' Hem arc from the centre front through a point 0.25 to its left to the side hem;
            ' gdFHemlineExt is added to the stored hem length.
            AddArcBP(dpP0, dpP1, FSideHem)
            gdFHemline = LENGTHOFARC(dpP0, dpP1, FSideHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0.0# Then
                AddSeams(100, colUFront, True)
            End If

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            dpP0.X = FArmDepth.X + 3.0#
            dpP0.Y = FUDartPoint.Y + 3.0#
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            StrappedDressGathersBack()

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back for a gathered dress: the side seam is flared by the same HemFlare angle and trimmed to
    ''' the front's final side seam length. Without exception handling of its own, errors reach the
    ''' caller.
    ''' </summary>
    Friend Sub StrappedDressGathersBack()
        Dim dRadius As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3.0# * 2.0#

        'q1 First point on back hemline - bumped in other direction for sewing ease
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Arm depth is raised by Armdrop compared with the other backs.
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0.0#

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare * 1.3)

        'linelength routine does not work backwards
        'so scotch tape the formula in here for the length

        LegLength = LINELENGTH(BArmDepth, BSideHem)
        ' BSideHem starts straight below arm depth and is turned by the flare angle around it.
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)

        ' Arm depth moves 1.5 down the flared line, and the hem is then placed at exactly the
        ' front side seam length from that new point.
        Locate(BArmDepth, BSideHem, 1.5, BArmDepth)
        Locate(BArmDepth, BSideHem, gdFSideseamLength, BSideHem)

        StrappedBackNecklines(BackFinLength, 104, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The arc's middle point is shifted by BChestWidth, BChestLevel and Armdrop.
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop

        ArmscyeTop.X = gdpBArmscyeInt.X
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2.0# + udtSetting.BChestLevel

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y

        AddLineBP(gdpBArmscyeInt, dpP0)

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        AddLineBP(BArmDepth, BSideHem)

        ' The hem arc starts at the centre back, X minus gdBodyWidth, mirroring the front arc
        ' through a point 0.25 toward the side.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = BackFinLength

        AddArcBP(dpP0, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(dpP0, dpP1, BSideHem) + gdBHemlineExt

        dpP0.X = -(gdBodyWidth - 3.0#)
        dpP0.Y = BArmDepth.Y + 2.0#
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(104, colUBack, True)
        End If

        If udtStyle.ULength = 2 Then
            BeltBack()
        End If

        ' Only layer 104 is moved, and its offset X is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
