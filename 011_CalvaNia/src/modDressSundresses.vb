' Drafts the front and back bodice pieces of sundress patterns in three variants: a base style, a
' waist-fitted style and a gathered style. Each front routine loads body measures into
' module-level fields, works out bust dart, neckline and side seam points, draws the front on
' layer 100 and then calls its matching back routine, which draws on layer 104 and moves that
' piece aside with SeparatePieces. The waist and gathered fronts store gdFSideseamLength, which
' the back routines read to size the back side seam, so a back routine relies on its front having
' run first. Each routine catches its own exceptions and reports them to GeneralError under its
' own name.
Option Strict Off
Option Explicit On
Imports System.Math

Module modDressSundresses

    ''' <summary>
    ''' Module-level values are shared by every routine here; a back routine called from a front one
    ''' refetches the fin lengths and measures, but the scratch points keep whatever the front last
    ''' wrote.
    ''' </summary>
    Dim FrontFinLength As Double = 0 'Actual length of front skirt fin
    Dim BackFinLength As Double = 0 'Actual length of back skirt fin

    Dim SideFrontFinLength As Double = 0 'Actual length of front skirt fin at side seam
    Dim SideBackFinLength As Double = 0 'Actual length of back skirt fin at side seam

    Dim BLDartPoint As Point2d 'Back dart low point
    Dim BArmDepth As Point2d 'Point at Arm Depth
    Dim BUDartPoint As Point2d 'Back dart upper point
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d 'Points along armscye
    Dim ShoulderLeft As Point2d 'Point on front right shoulder at neck
    Dim ShoulderRight As Point2d 'Point on front right shoulder at neck
    Dim NeckPt As Point2d 'Neck point at shoulder
    Dim ShoulderPt As Point2d 'Shoulder point on right of front
    Dim LArmMid As Point2d 'holder for cross front shoulder segment
    Dim UarmMid As Point2d 'holder for cross back shoulder segment
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim FLDartPoint As Point2d 'Location fo fron lower dart point spaced 1" off Cf for dart marking
    ''' <summary>
    ''' Filled by CalcAngle from the bust point and the two ends of the side chest dart, then
    ''' negated when swinging the side seam waist point.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d 'Location of front right side chest dart
    Dim SideDartPt As Point2d 'Intersection of side chest dart and waistline
    Dim SideTop As Point2d 'Top end of side chest dart at chest
    Dim SideBottom As Point2d 'bottom end of side chest dart at waist
    Dim WaistLeftDart As Point2d 'Left end of front waistline at dart
    Dim WaistRightDart As Point2d 'Right end of front waistline at dart
    ''' <summary>
    ''' Scratch points reused for almost every drawn segment and label position, so each use sets
    ''' both coordinates before drawing.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    Dim FChest As Double 'Front chest measure
    Dim BChest As Double 'Back chest measure
    Dim Depth As Double 'Distance from top of waistline to neck point

    Dim FWaist As Double 'Front waist measure
    Dim FSideWaist As Point2d 'Front waistline at side seam
    Dim BSideWaist As Point2d 'Back waistline at side seam
    Dim FUDartPoint As Point2d 'Front high point of chest dart
    ''' <summary>
    ''' Reused as a radius: the distance from the bust point to a hip-side point, handed to LinePt
    ''' so the swung point keeps that distance.
    ''' </summary>
    Dim LegLength As Double 'Distance from hip point to dartpoint or between back waist corners
    Dim P0 As Point2d

    Dim FHip As Double 'Front Hip measure
    Dim BHip As Double 'Bcck Hip measurement
    ''' <summary>
    ''' Swing angle for the side seam: the side dart angle for garment type 3, otherwise a flare
    ''' angle built from HemFlare.
    ''' </summary>
    Dim dAngle As Double
    Dim FArmDepth As Point2d

    ''' <summary>
    ''' Set by BustCupAdjustment; it raises the bust point in the gathered front and, doubled, the
    ''' arm depth point.
    ''' </summary>
    Dim BustAdj As Double
    Dim BWaist As Double

    Dim HemAllowance As Double 'Amount allowed for hem seams
    ''' <summary>
    ''' Set by GetExtensions; FExtension is the length of the closure line drawn at neck height for
    ''' closures 1 and 2.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double


    ''' <summary>
    ''' Draws the base sundress front: side bust dart, empire front darts, strap or curved neckline,
    ''' side seam and waistline, then seams, an optional belt and finally the back via
    ''' DressSundressBack.
    ''' </summary>
    Friend Sub DressSundressFront()
        Try

            'all waist length for front and back
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            ' The side dart ends and the arm depth point come first, because CalcEmpireFrontDarts
            ' starts from SideBottom and CalcAngle needs both dart ends.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Final adjustment for bust cup
            FArmDepth.Y += BustAdj * 2.0#
            ''''Body block complete
            'Calculate waistline in relation to hipline

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Only necklines 3 and 22 are drawn; any other value is overwritten in the shared
            ' style to 3, so later code also sees 3.
            If udtStyle.FNeckline <> 3 AndAlso udtStyle.FNeckline <> 22 Then udtStyle.FNeckline = 3

            CfNeckPt.X = 0
            ' With Cf = 15 and FNeckDepth = 1 the centre front neck sits at 10 + 0.5 + 1 = 11.5,
            ' while the arm depth below uses 10 less Armdrop.
            CfNeckPt.Y = udtMeas.Cf / 3 * 2 + 0.5 + udtSetting.FNeckDepth
            FArmDepth.Y = udtMeas.Cf / 3 * 2 - udtSetting.Armdrop

            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            DrawBustPt(BustAdj)

            ' Neckline 3 is a strap whose top is StrapWidth wide and centred 1 inch to the side of
            ' the bust point; with FUDartPoint.X = -4.5 and StrapWidth = 1 it runs from X = -5 to
            ' X = -6, 2 above the neck point. Other necklines use one arc between the neck point
            ' and the arm depth point.
            Select Case udtStyle.FNeckline
                Case 3
                    dpP0.X = FUDartPoint.X - 1 + udtSetting.StrapWidth / 2
                    dpP0.Y = CfNeckPt.Y + 2
                    dpP1.X = FUDartPoint.X - 1 - udtSetting.StrapWidth / 2
                    dpP1.Y = CfNeckPt.Y + 2
                    AddLineBP(dpP0, dpP1)
                    AddLineBP(CfNeckPt, dpP0)
                    AddLineBP(dpP1, FArmDepth)

                Case Else
                    dpP1.X = CfNeckPt.X - 0.25
                    dpP1.Y = CfNeckPt.Y
                    AddArcBP(CfNeckPt, dpP1, FArmDepth)

            End Select
            ' Closures 1 and 2 add a horizontal line at neck height across the front extension,
            ' from centre front (X = 0) to FExtension.
            Select Case udtStyle.UClosure
                Case 1, 2
                    dpP0.X = 0.0#
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y
                    AddLineBP(dpP0, dpP1)
            End Select


            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            EmpireFrontWaistline()
            ' Publishes the front waist measure for code outside this module, next to
            ' gdBWaistLength set by the back.
            gdFWaistLength = FWaist
            ' Seam allowances are added only when SeamAll is positive; a zero setting leaves the
            ' piece on its cut line.
            If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
            If udtStyle.ULength = 2 Then BeltFront()


            ' The back is drawn while the front's Try is still active; any exception it raises is
            ' caught and reported inside DressSundressBack itself.
            DressSundressBack()

            dpP0.X = -4.0#
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Draws the back to match the front: arm depth, empire back darts, chest line, side seam and
    ''' waistline, then seams, label, separation from the front and an optional belt.
    ''' </summary>
    Friend Sub DressSundressBack()
        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)

            GetWaist(FWaist, BWaist)
            Depth = udtMeas.Cf / 3 * 2
            ' Centre back lies at X = -gdBodyWidth; the underarm is BChest less 0.5 in from it,
            ' e.g. width 20 and BChest 9 give X = -(20 - 8.5) = -11.5.
            BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
            BArmDepth.Y = Depth
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y

            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
            ' Receives gdFSideseamLength so the back side seam is sized against the front one;
            ' CbNeckPt is recomputed next so the centre back top stays level with BArmDepth after
            ' this call.
            CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y
            GetEmpireFinLength(FrontFinLength, BackFinLength)


            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)


            dpP1.X = -gdBodyWidth
            dpP1.Y = BArmDepth.Y
            AddLineBP(BArmDepth, dpP1)
            ' For WaistFit 2 the side waist is set straight below the underarm, making the back
            ' side seam vertical; the global copy gdpBSideWaist is kept in step.
            If udtStyle.WaistFit = 2 Then
                BSideWaist.X = BArmDepth.X
                gdpBSideWaist.X = BSideWaist.X
            End If
            AddLineBP(BArmDepth, BSideWaist)
            EmpireBackWaistline()
            gdBWaistLength = BWaist
            If udtSetting.SeamAll > 0.0# Then AddSeams(104, colUBack, True)

            dpP0.X = -(gdBodyWidth - 1.0#)
            dpP0.Y = BArmDepth.Y - 2.0#
            gsPieceName = "Back"
            DrawText(dpP0, 104)


            ' The offset found for the back is applied to everything on layer 104 and kept in
            ' gdBackXOffset for later use.
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X

            'Draw peplum waistbelt shape on back
            If udtStyle.ULength = 2 Then BeltBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Waist-fitted front: builds the same neckline and closure as the base front but draws a
    ''' straight side seam from arm depth to a waist point swung off the hip line, plus optional
    ''' torso darts.
    ''' </summary>
    Friend Sub DressSundressWaistFront()
        Try

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            If udtStyle.FNeckline <> 3 AndAlso udtStyle.FNeckline <> 22 Then udtStyle.FNeckline = 3

            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf / 3 * 2 + 0.5 + udtSetting.FNeckDepth
            FArmDepth.Y = udtMeas.Cf / 3 * 2 - udtSetting.Armdrop

            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            DrawBustPt(BustAdj)

            dpP1.X = -(FHip - 0.75)
            dpP1.Y = 0.0#

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' This first swing from a hip point at height 0 is replaced below, where the hip point
            ' is recomputed at FrontFinLength.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)

            Select Case udtStyle.FNeckline
                Case 3
                    dpP0.X = FUDartPoint.X - 1 + udtSetting.StrapWidth / 2
                    dpP0.Y = CfNeckPt.Y + 2
                    dpP1.X = FUDartPoint.X - 1 - udtSetting.StrapWidth / 2
                    dpP1.Y = CfNeckPt.Y + 2
                    AddLineBP(dpP0, dpP1)
                    AddLineBP(CfNeckPt, dpP0)
                    AddLineBP(dpP1, FArmDepth)

                Case Else
                    dpP1.X = CfNeckPt.X - 0.25
                    dpP1.Y = CfNeckPt.Y
                    AddArcBP(CfNeckPt, dpP1, FArmDepth)

            End Select
            Select Case udtStyle.UClosure
                Case 1, 2
                    dpP0.X = 0.0#
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y
                    AddLineBP(dpP0, dpP1)
            End Select

            ' The hip-side point lies FHip less 0.75 from centre front at fin level; swinging it
            ' about the bust point by minus the side dart angle, at its own distance, gives the
            ' side waist point.
            dpP1.X = -(FHip - 0.75)
            dpP1.Y = FrontFinLength

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontDartsForWaistDresses(SideDartAngle, FSideWaist)
            ' Stored for the back routine, which uses it to give the back side seam the same
            ' length as the front.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)


            dpP0.X = -4.0#
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            DressSundressBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Gathered front: places the bust point directly from measures, swings the side seam by a dart
    ''' or flare angle, keeps the seam at its un-flared length and curves the waistline to it, then
    ''' draws the gathered back.
    ''' </summary>
    Friend Sub DressSundressGathersFront()

        Dim RelativeWLDart As Point2d
        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll


            ' With Cf = 15, BustDepth = 9 and BustAdj = 0.5 the bust point sits BustPoint in from
            ' centre front at Y = 15 + 2.75 - 9 + 0.5 = 9.25.
            FUDartPoint.X = -udtMeas.BustPoint
            FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)


            'Final adjustment for bust cup
            FArmDepth.Y += BustAdj * 2.0#
            'if waistline is cut and gathered then need to draw waistline from top center to gather points at each side seam.

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            'add waistline fullness
            WaistLeftDart.Y -= udtSetting.Blousing
            ' Lowering both waist dart ends by Blousing adds length above the waist for gathering.
            WaistRightDart.Y -= udtSetting.Blousing

            ' The waist length skips the dart: left dart to side waist plus the distance from
            ' centre front to the right dart, taken as the absolute X of that point.
            gdFWaistLength = LINELENGTH(gdpEmpireFLDart, FSideWaist) + Abs(gdpEmpireFRDart.X)


            HemAllowance = udtSetting.SeamAll
            'determine front extension based o fabric width
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf / 3 * 2 + 0.5 + udtSetting.FNeckDepth
            FArmDepth.Y = udtMeas.Cf / 3 * 2 - udtSetting.Armdrop

            GetExtensions(FExtension, BExtension)

            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Select Case udtStyle.FNeckline
                Case 3
                    dpP0.X = FUDartPoint.X - 1 + udtSetting.StrapWidth / 2
                    dpP0.Y = CfNeckPt.Y + 2
                    dpP1.X = FUDartPoint.X - 1 - udtSetting.StrapWidth / 2
                    dpP1.Y = CfNeckPt.Y + 2
                    AddLineBP(dpP0, dpP1)
                    AddLineBP(CfNeckPt, dpP0)
                    AddLineBP(dpP1, FArmDepth)

                Case Else
                    dpP1.X = CfNeckPt.X - 0.25
                    dpP1.Y = CfNeckPt.Y
                    AddArcBP(CfNeckPt, dpP1, FArmDepth)

            End Select
            Select Case udtStyle.UClosure
                Case 1, 2
                    dpP0.X = 0.0#
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y
                    AddLineBP(dpP0, dpP1)
            End Select

            DrawBustPt(BustAdj)

            ' Garment type 3 swings by the side dart angle only; other types use the flare angle
            ' that 1.3 times HemFlare makes over a vertical of length Cf, e.g. HemFlare 2 gives
            ' 2.6 inches.
            Select Case giGarmentType
                Case 3
                    dAngle = SideDartAngle
                Case Else 'Flared styles
                    dpP0.X = 0
                    dpP0.Y = 0
                    dpP1.X = 0
                    dpP1.Y = udtMeas.Cf
                    dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare * 1.3)
            End Select

            dpP1.X = FArmDepth.X
            dpP1.Y = FrontFinLength

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' P0 is the side waist swung by the dart angle only; its distance from the arm depth
            ' becomes the side seam length the back will match.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)

            ' The flared seam is cut back to gdFSideseamLength along its new direction, so flaring
            ' changes the seam angle but not its length.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength, RelativeWLDart)
            AddLineBP(FArmDepth, RelativeWLDart)

            dpP0.X = 0.0#
            dpP0.Y = FrontFinLength
            dpP1.X = -0.25
            dpP1.Y = FrontFinLength
            ' The waistline curves from centre front at fin level, starting 0.25 to the side, to
            ' the shortened side seam end.
            AddArcBP(dpP0, dpP1, RelativeWLDart)

            dpP0.X = FArmDepth.X + 2.0#
            dpP0.Y = FUDartPoint.Y

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
            If udtStyle.ULength = 2 Then BeltFront()

            DressSundressGathersBack()


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Gathered back: positions underarm and side waist from the back chest and hip measures,
    ''' swings the side seam by a fixed 5 inch flare, trims it to the front seam length and draws
    ''' the curved and straight parts of the waistline.
    ''' </summary>
    Friend Sub DressSundressGathersBack()

        Try

            ' The back layer and colour are selected before any drawing and selected again after
            ' DrawAlternateCenterBack, so the following lines go to layer 104 in colUBack.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetBackDartPoint(BUDartPoint, BLDartPoint)

            Depth = udtMeas.Cf / 3 * 2
            'First center back skirt waistline point with waistline length.
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0

            'determine x value for chest point
            BArmDepth.X = -(gdBodyWidth - BChest)
            'set y value for chest point
            BArmDepth.Y = Depth
            'draw vertical centerline from fin through neckpoint.
            Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y

            ' The waist dart is 2 wide, centred on the back dart point at fin level.
            WaistLeftDart.X = BUDartPoint.X - 1
            WaistLeftDart.Y = BackFinLength
            WaistRightDart.X = BUDartPoint.X + 1
            WaistRightDart.Y = BackFinLength
            ' Back waist length is the dart position setting plus the distance from the right dart
            ' leg to the side waist, leaving out the dart width.
            gdBWaistLength = udtSetting.BTorsoDartPosition + LINELENGTH(WaistRightDart, BSideWaist)

            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            'draw horizontal chest line from cb to underarm point.
            dpP0.X = -gdBodyWidth
            dpP0.Y = BArmDepth.Y
            AddLineBP(dpP0, BArmDepth)
            'rise angle relation ship between front side short and back
            'find angle between chest and skirt side lines
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf

            ' A fixed 5 inch flare over a height of Cf sets the back swing angle, whatever the
            ' front flare setting is.
            dAngle = INCHtoRAD(dpP0, dpP1, 5.0#)
            LegLength = LINELENGTH(BArmDepth, BSideWaist)
            LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)
            ' Trimming the swung seam to gdFSideseamLength makes the back side seam the same
            ' length as the front side seam set by DressSundressGathersFront.
            Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
            AddLineBP(BArmDepth, BSideWaist)
            dpP1.X = WaistLeftDart.X + 0.25
            dpP1.Y = WaistLeftDart.Y
            ' The waist curves from the side seam end into the left dart leg, starting 0.25 toward
            ' centre back.
            AddArcBP(BSideWaist, dpP1, WaistLeftDart)

            'create horizontal waistline
            dpP1.X = -gdBodyWidth
            dpP1.Y = WaistLeftDart.Y
            AddLineBP(WaistLeftDart, dpP1)

            dpP0.X = -(gdBodyWidth - 3.0#)
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0.0# Then AddSeams(104, colUBack, True)
            ' Seams are added before the back is moved aside, so SeparatePieces moves the
            ' allowances with the piece.
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(104, dpP0)

            If udtStyle.ULength = 2 Then BeltBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
