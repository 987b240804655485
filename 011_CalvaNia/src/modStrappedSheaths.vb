' Drafts the front and back bodice pieces of strapped sheath garments in several variants: a side
' bust dart, a dart moved into the armhole, a waist-seamed front, an armscye princess line, and a
' flared gathered version. Each routine fills the module-level points from the Get* measurement
' calls and works out the bust dart and armhole. It then hands the neckline to
' StrappedFrontNecklines or StrappedBackNecklines and draws the strap, lower armhole, side seam,
' darts, skirt or hem, seam allowances and piece label. Fronts are laid out from center front at X
' = 0 and backs from center back at X = -gdBodyWidth. The back routines read gdFSideseamLength,
' which the waist, princess and gathered fronts write, so each of those fronts has to run before
' its back.
Option Explicit On

Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors

Module modStrappedSheaths
    ''' <summary>
    ''' Points and measurements shared by every routine in the module. Each routine refills the ones
    ''' it needs from the Get* and Calc* calls, but the values persist between calls. A field that a
    ''' routine reads without setting first still holds whatever the previous routine left in it.
    ''' </summary>
    Dim FUDartPoint As New Point2d
    Dim FLDartPoint As New Point2d
    Dim BLDartPoint As New Point2d
    Dim BUDartPoint As New Point2d
    Dim BackFinLength As Double
    Dim BNeckPt As New Point2d
    Dim FSideHem As New Point2d
    Dim BSideHem As New Point2d
    Dim BArmDepth As New Point2d
    Dim FSideHip As New Point2d
    Dim BSideHip As New Point2d
    Dim DartPt As New Point2d
    Dim ArmscyeTop As New Point2d
    Dim ArmscyeBottom As New Point2d
    Dim ShoulderLeft As New Point2d
    Dim ShoulderRight As New Point2d
    Dim NeckPt As New Point2d
    Dim ShoulderPt As New Point2d
    Dim FArmDepth As New Point2d
    Dim LArmMid As New Point2d
    Dim UarmMid As New Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter As New Point2d
    Dim SideDartPt As New Point2d
    Dim WaistDartPt As New Point2d
    Dim WaistDartCenter As New Point2d
    Dim SideTop As New Point2d
    Dim SideBottom As New Point2d
    Dim WaistLeftDart As New Point2d
    Dim WaistRightDart As New Point2d
    Dim dpP0 As New Point2d
    Dim dpP1 As New Point2d
    Dim dpP2 As New Point2d
    Dim FChest As Double
    Dim BChest As Double
    Dim BSideWaist As New Point2d
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As New Point2d
    Dim LegLength As Double
    Dim colLayerColor As Color
    Dim Int1 As New Point2d
    Dim Int2 As New Point2d
    Dim P0 As New Point2d
    Dim P1 As New Point2d
    Dim P2 As New Point2d
    Dim P3 As New Point2d
    Dim P4 As New Point2d
    Dim P5 As New Point2d
    Dim P6 As New Point2d
    Dim P7 As New Point2d
    Dim FrontFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim FWDart As Double
    Dim BWDart As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    ''' <summary>
    ''' iLayerNum and colLayerColor are filled by GetLayer and passed on to the neckline and skirt
    ''' routines, so those routines draw with the same layer settings as the caller.
    ''' </summary>
    Dim iLayerNum As Integer

    ''' <summary>
    ''' Front with a side bust dart. The dart and armhole points are computed before the neckline
    ''' call, the armhole and strap are drawn after it, and then come the dart legs, the side seam
    ''' and a lower part that depends on garment type and length.
    ''' </summary>
    Friend Sub StrappedSheathFront()
        Try
            ' Layer 1 is used for front pieces; the back routines ask for layer 2.
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                              SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' CalcSheathSideBustDart sets the side dart ends, the side waist and the arm depth
            ' together. The angle measured at the bust apex FUDartPoint between SideTop and
            ' SideBottom is the dart's opening, which the other variants use to rotate points.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Runs after the dart calculation, so only the armhole sees the bust-cup change: a
            ' BustAdj of 0.5 moves FArmDepth by 1 along Y.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            ' Two thirds of udtMeas.Cf: a value of 15 gives a Depth of 10.
            Depth = (udtMeas.Cf / 3) * 2
            ' For a fitted bodice, the side waist takes the X of the dart's lower end instead of
            ' the X that CalcSheathSideBustDart produced.
            If udtStyle.WaistFit = FittedBodice Then FSideWaist.X = SideBottom.X

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            ' Re-selects layer 1 after the neckline routine, which received the layer variables,
            ' so the rest of the front is drawn on the front layer.
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(BustAdj)

            ' The mid-armhole point is overridden to lie 0.125 in X and -0.75 in Y from the
            ' shoulder point. The arc through these points gives gdFArmTop, the length of the
            ' upper armhole from the shoulder down to ArmscyeTop.
            UarmMid.X = gdpFShldPt.X + 0.125
            UarmMid.Y = gdpFShldPt.Y - 0.75
            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            ' The strap edge is a segment StrapWidth long, running in +X from the armscye
            ' intersection: with a width of 1 it ends 1 unit further along X. The back routines
            ' draw theirs in -X.
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y
            AddLineBP(gdpFArmscyeInt, dpP0)

            ' In this variant the lower armhole starts at ArmscyeTop, because the armhole points
            ' are not rotated. The variants that rotate them start from ArmscyeBottom.
            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)
            FilledRectangleMarking(ArmscyeTop)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
                                ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            ' Chooses the lower edge. A duster with ULength 4 gets the full skirt, and any other
            ' duster length gets a straight waistline from center front (X = 0) to the side waist.
            ' Underwear gets that waistline only when ULength is 1 and otherwise gets nothing
            ' here. Every other garment type gets the skirt.
            Select Case giGarmentType
                Case DUSTER  'Duster
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FSideWaist.Y
                            AddLineBP(dpP0, FSideWaist)
                    End Select
                Case UNDERWEAR  'Underwear
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select
            ' VB's And evaluates both tests; seam allowances are added for every type except
            ' underwear, and only when SeamAll is positive.
            If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(FrontBodice, colUFront, True)

            ' The label sits 2 units in X from the arm depth point, level with the bust apex.
            ' gsPieceName has to be set before DrawStyleText, which takes the name from it.
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, FrontBodice)

        Catch ex As Exception
            ' The current method's name is obtained by reflection and passed to GeneralError, so
            ' the report names whichever routine failed.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front in which the side dart opening is moved into the armhole. The armhole points are swung
    ''' around the bust apex by the side dart angle, and a dart is drawn from the two armhole ends.
    ''' </summary>
    Friend Sub StrappedSheathFrontDarts()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                              SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Each point is re-placed from FUDartPoint using its own distance to the apex and
            ' SideDartAngle. Turning ArmscyeTop gives ArmscyeBottom, the second dart leg, while
            ' LArmMid and FArmDepth are overwritten with their turned positions, so the armhole
            ' and side seam follow the rotation.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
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
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            ' TrueDartEnd derives the dart end DartPt from both armhole legs, the arm depth and
            ' the apex. Both legs are then drawn to that point rather than to the apex itself.
            TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, FUDartPoint, DartPt)
            DrawDartLeg(ArmscyeTop, DartPt)
            DrawDartLeg(ArmscyeBottom, DartPt)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            Select Case giGarmentType
                Case DUSTER  'Duster
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FSideWaist.Y
                            AddLineBP(dpP0, FSideWaist)
                    End Select
                Case UNDERWEAR  'Underwear
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select
            If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(FrontBodice, colUFront, True)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, FrontBodice)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back for the side-dart and armhole-dart fronts. Unlike the fronts it has no Try block, so an
    ''' exception propagates to the caller.
    ''' </summary>
    Friend Sub StrappedSheathBack()
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                          SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' BWDart is computed here but not used by the rest of this routine.
        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = (udtMeas.Cf / 3) * 2
        ' The side is placed BChest from center back: with gdBodyWidth 12 and BChest 9.5, X =
        ' -2.5, which is 9.5 from center back at -12.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist is BHip less 0.75 from center back: BHip 10 puts it 9.25 from center
        ' back.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        StrappedBackNecklines(BackFinLength, iLayerNum, colLayerColor)
        ' Takes the front side-seam length from the global, so that the back arm depth is derived
        ' from the front seam's length.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        ' Restores the chest-based X before the lower armhole and side seam are drawn, whatever X
        ' the preceding calls left in BArmDepth.
        BArmDepth.X = -(gdBodyWidth - BChest)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        Select Case giGarmentType
            Case DUSTER  'Duster
                Select Case udtStyle.ULength
                    Case 4
                        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, BSideWaist)
                End Select
            Case UNDERWEAR  'Underwear
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BSideWaist.Y
                    AddLineBP(dpP0, BSideWaist)
                End If
            Case Else
                DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, BackBodice)
        If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then
            AddSeams(BackBodice, colUBack, True)
        End If
        ' GetSeparatePiecesBackOffset fills dpP0 and SeparatePieces moves the back piece by it.
        ' The X offset is kept in gdBackXOffset for later use.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(BackBodice, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Front with a waist seam. The side dart angle is turned into the waist instead of the
    ''' armhole, and the skirt portion is drawn by the waist-specific straight or flared routines.
    ''' </summary>
    Friend Sub StrappedSheathWaistFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                              SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = (udtMeas.Cf / 3) * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            GetLayer(iLayerNum, colLayerColor, 1)
            Depth = (udtMeas.Cf / 3) * 2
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
            ' The side waist starts either under the arm depth (fitted bodice) or at the hip less
            ' 0.75 from center front: FHip 9 gives X = -8.25.
            Select Case udtStyle.WaistFit
                Case FittedBodice  'Fitted Bodice
                    dpP1.X = FArmDepth.X
                    dpP1.Y = 0
                Case Else
                    dpP1.X = -(FHip - 0.75)
                    dpP1.Y = 0
            End Select

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' The negative angle swings the side waist the opposite way to the armhole-dart
            ' rotation, so the side dart's opening ends up at the waist. The resulting side-seam
            ' length is stored globally for the matching back.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontDartsForWaist(SideDartAngle)
            End If
            ' Only the flared routine receives BSideWaist, which this routine never sets, so it
            ' carries whatever a previous routine stored there.
            If udtStyle.HemlineSweep = FullHemline Then
                SheathFlaredSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist, BSideWaist, FHip)
            Else
                SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
            End If

            If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(FrontBodice, colUFront, True)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, FrontBodice)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front with a princess seam from the armhole through the bust apex to the waist. It produces
    ''' a center front piece on the current layer and a side front piece on layer 7, and the side
    ''' front is moved apart at the end.
    ''' </summary>
    Friend Sub StrappedSheathArmscyePrincessFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                              SideBackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            Depth = (udtMeas.Cf / 3) * 2
            ' The waist dart is centred under the apex: with FWDart 1.5 and the apex at X = -4,
            ' the two dart ends sit at -3.25 and -4.75.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            If udtStyle.WaistFit = FittedBodice Then FSideWaist.X = FArmDepth.X

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Same rotation as the armhole-dart front. The side dart opening moves to the armhole,
            ' giving ArmscyeBottom as the side front's seam end.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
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

            DrawBustPt(BustAdj)
            FilledRectangleMarking(ArmscyeTop)
            ' Center front piece seam: straight from ArmscyeTop to the apex and from the apex to
            ' the waist. A 0.25 notch is added at the waist, and match marks are placed 2 units
            ' from the apex along each leg.
            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' From here on the side front piece is drawn on layer 7.
            GetLayer(iLayerNum, colLayerColor, 7)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)


            ' The side front seam does not reach the apex. It runs to P0 and P1, each 2 from the
            ' apex, and joins them with an arc through P2, which is 1.75 along the waist leg,
            ' rounding off the point.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The grainline is 3 units in X from the arm depth and runs from arm depth level to 3
            ' beyond FrontFinLength.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            ' Underwear gets no princess skirt; every other type continues both panels below the
            ' waist.
            If giGarmentType <> UNDERWEAR Then DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, FrontBodice)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, SideFrontBodice)
            If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(FrontBodice, colUFront, True)
            If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(SideFrontBodice, colUSFront, True)

            ' Only the side front is separated out; the center front stays where it was drafted.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(SideFrontBodice, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back with a princess seam. The armhole curve goes to the back apex BUDartPoint and straight
    ''' lines run to the waist dart ends, giving a back piece on layer 2 and a side back on layer 8.
    ''' </summary>
    Friend Sub StrappedSheathArmscyePrincessBack()
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                          SideBackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = (udtMeas.Cf / 3) * 2
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' The back waist dart ends are centred on the apex X, half of BWDart on each side.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        ' Here the arm depth is derived from the front seam length before the neckline is drawn.
        ' Its X is then set 0.25 wider than BChest from center back.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BArmDepth.X = -(gdBodyWidth - (BChest + 0.25))

        StrappedBackNecklines(BackFinLength, iLayerNum, colLayerColor)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        ' The back piece's seam goes from the apex to WaistLeftDart, with an arc from ArmscyeTop
        ' through a point 0.1 and 0.25 off the apex; the notch points 0.25 toward center back.
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        ' The side back on layer 8 repeats the same armhole-to-apex arc and continues to
        ' WaistRightDart, so both seam edges share one curve. Its notch points 0.25 the other way.
        GetLayer(iLayerNum, colLayerColor, 8)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType <> UNDERWEAR Then DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, BackBodice)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, SideBackBodice)
        If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then
            AddSeams(BackBodice, colUBack, True)
        End If
        If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(SideBackBodice, colUSBack, True)
        ' The side back is moved by the offset, which is recorded in gdSideBackXOffset. The back
        ' is then moved 6 units further in -X with Y reset to 0: an offset of -20 puts the back at
        ' -26.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(SideBackBodice, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 6
        dpP0.Y = 0
        SeparatePieces(BackBodice, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Flared front for gathers. The side seam is turned outward by a flare angle and extended to
    ''' the hem instead of stopping at the waist, and a curved hemline is drawn.
    ''' </summary>
    Friend Sub StrappedSheathGathersFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                              SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            GetLayer(iLayerNum, colLayerColor, 1)
            Depth = (udtMeas.Cf / 3) * 2
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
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
            FilledRectangleMarking(ArmscyeTop)

            ' A duster flares by the side dart angle. Other types convert HemFlare × 1.3 (2
            ' becomes 2.6) into an angle over a vertical reference line of length udtMeas.Cf.
            Select Case giGarmentType
                Case DUSTER 'Duster
                    dAngle = SideDartAngle
                Case Else
                    dpP0.X = 0
                    dpP0.Y = 0
                    dpP1.X = 0
                    dpP1.Y = udtMeas.Cf
                    dAngle = INCHtoRAD(dpP0, dpP1, (udtSetting.HemFlare * 1.3))
            End Select
            ' P0 is the side waist turned by the dart angle alone. It is used only to measure the
            ' arm-depth-to-waist length, which becomes the base for the hem distance.
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)

            ' The side seam line is turned by the flare angle. The hem point is placed along it at
            ' the waist-level length minus FrontFinLength, so a negative FrontFinLength lengthens
            ' the seam.
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)
            Locate(FArmDepth, FSideWaist, gdFSideseamLength - FrontFinLength, FSideHem)

            AddLineBP(FArmDepth, FSideHem)
            ' The stored length is overwritten with the full arm-depth-to-hem length, which
            ' StrappedSheathGathersBack uses to match its side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -0.25
            dpP1.Y = FrontFinLength

            ' The hemline curves from center front through a point 0.25 in -X to the side hem. Its
            ' arc length plus gdFHemlineExt becomes gdFHemline.
            DrawHemlineCurve(dpP0, dpP1, FSideHem)
            gdFHemline = LENGTHOFARC(dpP0, dpP1, FSideHem) + gdFHemlineExt
            If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then AddSeams(FrontBodice, colUFront, True)
            If udtSetting.SeamAll > 0 Then DrawSheathFlaredFrontHemline(FArmDepth, FSideHem, FrontFinLength)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, FrontBodice)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back matching the gathered front. The side seam is flared by the same HemFlare × 1.3 angle,
    ''' and its length is taken from the front's stored seam length.
    ''' </summary>
    Friend Sub StrappedSheathGathersBack()
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                          SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The arm depth here is lowered from Depth by udtSetting.Armdrop.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' BSideHem starts directly below the arm depth at BackFinLength and is then swung by the
        ' flare angle about the arm depth, keeping its distance.
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength
        dAngle = INCHtoRAD(BArmDepth, BSideHem, CDbl(udtSetting.HemFlare * 1.3))
        LegLength = LINELENGTH(BArmDepth, BSideHem)
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        ' The arm depth point is moved 1.5 along the flared line toward the hem. The hem point is
        ' then re-placed gdFSideseamLength from it, so the back seam length equals the front's
        ' arm-depth-to-hem length.
        Locate(BArmDepth, BSideHem, 1.5, BArmDepth)
        Locate(BArmDepth, BSideHem, gdFSideseamLength, BSideHem)

        StrappedBackNecklines(BackFinLength, iLayerNum, colLayerColor)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        AddLineBP(BArmDepth, BSideHem)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = BackFinLength
        ' Mirrors the front hemline: the curve starts at center back, passes 0.25 in +X, and its
        ' arc length plus gdBHemlineExt becomes gdBHemline.
        DrawHemlineCurve(dpP0, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(dpP0, dpP1, BSideHem) + gdBHemlineExt

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, BackBodice)
        If giGarmentType <> UNDERWEAR And udtSetting.SeamAll > 0 Then
            AddSeams(BackBodice, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then DrawSheathFlaredBackHemline(BArmDepth, BSideHem, BackFinLength)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(BackBodice, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
