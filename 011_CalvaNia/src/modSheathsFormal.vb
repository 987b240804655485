' Drafts front and back pattern pieces for a set of sheath styles by filling module-level Point2d
' fields with construction points and handing them to shared calculation and drawing helpers. The
' one-shoulder, criss-cross and AsianSheathFront fronts draw one half with giFBodySide = 0, then
' negate the X of the points they reuse and draw the second half with giFBodySide = 1, which
' mirrors it about the centre line at x = 0. SheathOneShoulderBack and SheathOneShoulderFacingBack
' do the same with giBBodySide, mirroring about x = -gdBodyWidth. Four front routines finish by
' calling a back routine, which reads globals such as gdFSideseamLength and gdFShLth and reuses
' the shared fields. Each piece keeps one number across its text, seam and separation calls: 100
' front, 104 back, 129 and 139 facings, 131 upper front.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module modSheathsFormal


    ''' <summary>
    ''' Receives the result of each gActiveCAD.Last call made just after an arc is drawn.
    ''' </summary>
    Dim bReturnVal As Boolean
    Dim colLayerColor As Color

    ''' <summary>
    ''' Centre-front neck point, used only by AsianSheathFront; its X is always 0, so it sits on the
    ''' line where the two mirrored halves meet.
    ''' </summary>
    Dim CfNeckPt As Point2d
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim BArmDepth As Point2d, BNeckPt As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim FSideHip As Point2d, BSideHip As Point2d, BUDartPoint As Point2d, BLDartPoint As Point2d
    Dim FArmDepth As Point2d, ArmscyeTop As Point2d, ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d, ShoulderRight As Point2d, NeckPt As Point2d, ShoulderPt As Point2d
    Dim LArmMid As Point2d, UarmMid As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d, SideDartPt As Point2d, SideTop As Point2d, SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points reused as arc middle points, label positions and line ends; each use assigns
    ''' both X and Y first.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Dim FChest As Double
    ''' <summary>
    ''' Body depth, reset to two thirds of udtMeas.Cf at the start of almost every routine; for
    ''' example, Cf = 15 gives Depth = 10.
    ''' </summary>
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d, FUDartPoint As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d, P1 As Point2d, P2 As Point2d
    Dim FrontFinLength As Double, BackFinLength As Double
    Dim FHip As Double, BHip As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim FExtension As Double, BExtension As Double
    Dim FLDartPoint As Point2d
    ''' <summary>
    ''' iLayerNum and colLayerColor are filled by GetLayer and passed to the skirt calls, so the
    ''' skirt follows whichever GetLayer call came last. All fields are shared, so a back routine
    ''' called from a front one reassigns fields such as Depth and, in SheathOffShoulderBack,
    ''' ArmscyeTop, UarmMid and LArmMid.
    ''' </summary>
    Dim iLayerNum As Integer

    ''' <summary>
    ''' Draws a single off-shoulder front half with no mirroring, then picks a back routine from
    ''' udtStyle.BDarts and labels the front last. Any exception, including one raised inside the
    ''' back routine it calls, is reported under this method's name.
    ''' </summary>
    Friend Sub SheathOffShoulderFront()
        Try
            ' Side 0 marks the first, unmirrored front half; routines that mirror switch to 1
            ' before drawing the second half.
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)             '  Get the style section color
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The underarm is lifted by twice the bust adjustment, the same BustAdj * 2 lift that
            ' ArmscyeTop.Y receives below.
            FArmDepth.Y += BustAdj * 2
            Depth = udtMeas.Cf / 3 * 2
            ' With WaistFit 2, only X is copied, so the side waist moves straight below SideBottom
            ' and keeps its own height.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = SideBottom.X
            End If

            '  Get necklines
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength, 100, colUFront)
            ' ArmscyeTop is 0.375 out from the front shoulder point less FChestWidth. Its Y is
            ' halfway between Depth and Cf, plus chest level and bust lift; with Cf = 15 and Depth
            ' = 10 that gives 2.5 + 10 = 12.5 before the adjustments.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel + BustAdj * 2
            ' ArmscyeBottom is made equal to ArmscyeTop, so the upper and lower armhole curves
            ' meet at one point.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            ' UarmMid is located 0.25 along ShoulderPt to ArmscyeTop, then lowered 0.05 so it is
            ' off that line and the upper armhole arc gets a curve.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y -= 0.05
            ' The lower armhole's middle point sits 0.25 to the right of the underarm, at the same
            ' height.
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            ' This global front shoulder length is later used by SheathOneShoulderFacingBack as
            ' the distance for placing BNeckPt.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            DrawBustPt(BustAdj)
            ' P2 becomes the middle point of the neck-to-shoulder arc, placed 0.25 toward
            ' gdpFShldPt and raised 0.05 in the same way as UarmMid.
            Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            P2.Y += 0.05
            AddArcBP(NeckPt, P2, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            ' Waist darts are drawn only when the style asks for at least one.
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            ' Garment type 5 gets no skirt here and no seamline below; the same test guards skirts
            ' and seams throughout the module.
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            '  Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            '  Sheath off-shoulder back
            Select Case udtStyle.BDarts
                Case 6
                    SheathOffShoulderArmscyePrincessBack()
                Case 5
                    SheathOffShoulderPrincessBack()
                Case Else
                    SheathOffShoulderBack()
            End Select

            '  Add Style name
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FUDartPoint.Y + 3
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception

            Dim st As String

            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one unmirrored off-shoulder back half and then separates piece 104. It has no Try, so
    ''' its exceptions reach the caller's Catch and are reported under the caller's name.
    ''' </summary>
    Friend Sub SheathOffShoulderBack()

        '  Set style section color
        giBBodySide = 0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Depth = udtMeas.Cf / 3 * 2
        ' The back is laid out left of the origin and offset by the body width; for example,
        ' gdBodyWidth 20 and BChest 9 give BArmDepth.X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist sits 0.75 inside the back hip; with BHip 10 and gdBodyWidth 20, X = -(20
        ' - 9.25) = -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' The front side-seam length global is handed in with both back points so the back
        ' underarm can be set from it.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, 104, colUBack)

        '  Set armhole layers
        GetLayer(iLayerNum, colLayerColor, 2)
        ' This first UarmMid only sets ArmscyeTop.X through the line below; Locate overwrites it a
        ' few steps later.
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X - 0.01
        ' ArmscyeTop.Y is the midpoint between shoulder and underarm heights plus BChestLevel;
        ' with a shoulder Y of 16 and BArmDepth.Y of 10 this gives 13 + BChestLevel.
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        '  Calculate shoulder point
        Locate(ShoulderPt, gdpBShldPt, 0.25, P2)
        P2.Y += 0.05
        AddArcBP(NeckPt, P2, ShoulderPt)
        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
        UarmMid.Y -= 0.05
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' The lower back armhole's middle point is 0.25 directly below ArmscyeTop.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If

        ' The label sits 3 in from -gdBodyWidth and 2 above Depth; with width 20 and Depth 10 that
        ' is (-17, 12).
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        '  Separate pieces if necessary
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the first front half with a full shoulder, armhole and upper darts. It then mirrors
    ''' the points and gives the second half one arc from the neck point to the mirrored underarm
    ''' instead of a shoulder, adds front and yoke seams, and draws the back through
    ''' SheathOneShoulderBack.
    ''' </summary>
    Friend Sub SheathOneShoulderNoDarts()
        Try
            '  Set style section color
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)             '  Get the style section color
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2

            '  Calculate bust dart point 
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The dart angle is measured at FUDartPoint between SideTop and SideBottom and is
            ' passed to CalcUpperFrontDarts.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += BustAdj * 2
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = SideBottom.X
            End If

            '  Get necklines
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            '  Set bust point
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' The label goes 3 units from the centre line, at underarm height.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            '  Sheath the front skirt
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FSideWaist.Y
                            AddLineBP(dpP0, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select

            ' Switches to the second front half before the bust point and everything after it is
            ' drawn.
            giFBodySide = 1
            '  Set bust point
            DrawBustPt(BustAdj)

            '  Flip geometry to others side
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            '  Armhole drawing
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)

            ' Called directly after AddArcBP so the handle refers to the arc just added; drawing
            ' anything between them would change which entity is flagged.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            ' Unlike the first half, the second half uses only the type-5 test, so type 3 with a
            ' ULength other than 4 still gets a skirt here.
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            '  Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            '  Add seamline to yoke if added and seamline requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(131, colYFront, True)
            End If

            'Sheath One Shoulder Back
            SheathOneShoulderBack()

        Catch ex As Exception

            Dim st As String

            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ' Criss Cross Dress
    Friend Sub SheathCrissCrossFront()

        ' Draws both criss-cross front halves. The first has its shoulder, armhole and neck points
        ' turned through SideDartAngle about FUDartPoint; the second has its side seam reshaped by
        ' twice that angle. It does not call a back routine.
        Try
            'Set style section color
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)             '  Get the style section color
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += BustAdj * 2
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = SideBottom.X
            End If

            ' Get necklines
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            '  Calculate armhole based on dart angle
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' The result for ArmscyeTop is written into ArmscyeBottom and copied back into
            ' ArmscyeTop below, so both end at the turned point.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            '  Add bust point
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            '  Draw upper front armhole
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            '  Draw front sideseam
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                AddLineBP(FArmDepth, FSideWaist)
            End If
            ' The length is measured before the WaistFit 2 step, so the global keeps the full
            ' underarm-to-waist distance even after FSideWaist is moved onto FArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' With WaistFit 2, the side waist collapses onto the underarm, so the skirt or closing
            ' line below starts there.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            'Sheath the front skirt
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FSideWaist.Y
                            AddLineBP(dpP0, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select

            'Flip geometry to others side
            giFBodySide = 1
            DrawBustPt(BustAdj)
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            'Draw Armhole Arc
            LocateMid(FArmDepth, FSideWaist, P0)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, P0)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1)
            Locate(P1, FArmDepth, 1, FArmDepth)
            ' The neck arc's middle point lies 0.25 toward the centre from FArmDepth, at the same
            ' height.
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y
            AddArcBP(NeckPt, dpP0, FArmDepth)
            ' The front neck length is this single arc's length.
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, FArmDepth)

            ' These two lines and the arc from P0 to P1 replace the straight side seam. The arc
            ' bows through a point 0.1 right of and 0.25 above P0, and both ends get filled circle
            ' markings.
            AddLineBP(FArmDepth, P1)
            AddLineBP(FSideWaist, P0)

            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            AddArcBP(P0, dpP0, P1)
            FilledCircleMarking(P0)
            FilledCircleMarking(P1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Sheath the front skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            'Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If


        Catch ex As Exception

            Dim st As String

            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Draws both halves of a front with no dart rotation, working from a shortened depth and an
    ''' underarm placed by Armdrop. The second half gets an arc from the neck to the underarm and a
    ''' straight side seam. The label is drawn after the seams, and no back routine is called.
    ''' </summary>
    Friend Sub SheathCrissCrossNoDarts()

        Dim dUSideLength2 As Double = 0
        Try
            'Set style section color
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)             '  Get the style section color
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            ' dUSideLength2 measures how far Depth + 1 exceeds half of Cb, and Depth is cut by
            ' that amount less 0.375. With Cf = 15 and Cb = 16: Depth = 10, dUSideLength2 = 10 + 1
            ' - 8 = 3, and Depth becomes 10 - 2.625 = 7.375.
            dUSideLength2 = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (dUSideLength2 - 0.375)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' A zero angle means no dart angle carries into the later steps.
            SideDartAngle = 0
            ' The underarm is located Armdrop along the line from (-FChest, Depth) to (-FHip,
            ' FrontFinLength). This replaces the value CalcSheathSideBustDart gave, and the result
            ' is then raised 0.5.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' WaistFit 2 puts the side waist straight below the underarm; otherwise it sits 0.75
            ' inside the hip, so FHip 10 gives X = -9.25.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)

            End If
            FArmDepth.Y += 0.5
            ' The side waist is pinned to the waist line at Y = 0 whichever fit is chosen.
            FSideWaist.Y = 0

            ' Get necklines
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            '  Add bust point
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            'Sheath the front skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            'Flip geometry to others side
            giFBodySide = 1
            DrawBustPt(BustAdj)
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            'Draw Armhole Arc
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)

            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, FArmDepth)
            AddLineBP(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            'Sheath the front skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            'Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)     '  Add seamline if requested
            End If
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)    '  Add Style name

        Catch ex As Exception

            Dim st As String

            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a one-shoulder front whose first half has the shoulder, armhole and upper darts, and
    ''' whose mirrored half gets a neck-to-underarm arc, side seam, darts and skirt. It then calls
    ''' SheathOneShoulderBack.
    ''' </summary>
    Friend Sub SheathOneShoulderFront()
        Try
            '  Set style section color
            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 1)             '  Get the style section color
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2

            '  Calculate bust dart point 
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += BustAdj * 2
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = SideBottom.X
            End If

            '  Get necklines
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Code enforces one dart style
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            '  Add bust point
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            dpP0.X = -3

            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' Unlike the first half of SheathOneShoulderNoDarts, this first half uses only the
            ' type-5 test for the skirt.
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            '  Sheath the front skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If
            ' The second half starts here; the mirroring below matches SheathOneShoulderNoDarts.
            giFBodySide = 1
            DrawBustPt(BustAdj)

            '  Flip geometry to others side
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            '  Create armhole
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)

            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)

            ' Code enforces one dart style
            Select Case udtStyle.FDarts
                Case 1, 2
                    DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            '  Sheath the front skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            '  Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            SheathOneShoulderBack()

        Catch ex As Exception
            Dim st As String
            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the one-shoulder back. The first half has the shoulder and armhole. The second half is
    ''' mirrored about x = -gdBodyWidth and gets only a side seam, a neck-to-underarm arc, darts and
    ''' skirt before the label, seams and separation.
    ''' </summary>
    Friend Sub SheathOneShoulderBack()

        '  Set style section color
        giBBodySide = 0

        '  Set armhole layers
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        ' Same placement as SheathOffShoulderBack: width 20, BChest 9 and BHip 10 give an underarm
        ' X of -11 and a side waist X of -10.75.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' The back neck and shoulder are copied from the global back points, so this routine does
        ' not depend on the front's NeckPt or ShoulderPt.
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(NeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        '  Sheath the back skirt
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If

        '  Flip back to other side of pattern
        giBBodySide = 1
        ' cShldPt is the side waist's distance inside -gdBodyWidth, so the mirrored X is
        ' -gdBodyWidth less that distance. With width 20 and BSideWaist.X = -10.75, cShldPt = 9.25
        ' and the new X is -29.25. The underarm mirrors the same way, from -11 to -29.
        Dim cShldPt As Double
        cShldPt = gdBodyWidth - Math.Abs(BSideWaist.X)
        BArmDepth.X = -(gdBodyWidth + BChest)
        BArmDepth.Y = BArmDepth.Y
        ' WaistFit 2 drops the mirrored side waist straight below the mirrored underarm.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
        Else
            BSideWaist.X = -(gdBodyWidth + cShldPt)

        End If
        BSideWaist.Y = BSideWaist.Y

        '  Create sideseam
        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        '  Create armhole
        dpP0.X = BArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y + 0.05
        AddArcBP(gdpBNeckPt, dpP0, BArmDepth)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        '  Sheath the back skirt
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        '  Add seamline if requested
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        '  Separate pieces if necessary
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Builds the one-shoulder front facing as a strip FacingWidth wide along the neck-to-underarm
    ''' edge. It has no skirt, uses GetLayer section 13 and piece 129, and then draws the back
    ''' facing.
    ''' </summary>
    Friend Sub SheathOneShoulderFacingFront()
        Try
            '  Set style section color
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 13)             '  Get the style section color
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += BustAdj * 2

            '  Get necklines
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' The neck and shoulder come straight from the global front points rather than from
            ' CalcFrontShoulderPt.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Code enforces one dart style
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            ' ShoulderRight lies FacingWidth along the neck-to-shoulder line, so the line below is
            ' the facing's shoulder edge.
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)

            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)

            'Flip to other side of pattern 
            giFBodySide = 1
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X

            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)
            ' P1 lies FacingWidth from the mirrored underarm toward the side waist, giving the
            ' facing's side edge.
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y

            ' The inner arc closes the strip from ShoulderRight to P1, bowing through a point 0.25
            ' left of P1.
            AddArcBP(ShoulderRight, dpP0, P1)
            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)

            '  Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(129, colFacingFront, True)
            End If

            SheathOneShoulderFacingBack()
        Catch ex As Exception

            Dim st As String

            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back facing strip for piece 139 on GetLayer section 15, mirrored about x =
    ''' -gdBodyWidth. It is separated by a fixed offset of (-FHip, 0) rather than the one
    ''' GetSeparatePiecesBackOffset gives.
    ''' </summary>
    Friend Sub SheathOneShoulderFacingBack()

        '  Set style section color
        giBBodySide = 0

        '  Set armhole layers
        GetLayer(iLayerNum, colLayerColor, 15)             '  Get the style section color
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        ' ULength 3 raises the side waist by RaiseWaist; every other length keeps it on the waist
        ' line.
        Select Case udtStyle.ULength
            Case 3
                BSideWaist.Y = udtSetting.RaiseWaist
            Case Else
                BSideWaist.Y = 0
        End Select
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' BNeckPt is located gdFShLth from the back shoulder toward the back neck and then lowered
        ' 0.25. gdFShLth is assigned in this module only by SheathOffShoulderFront.
        Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, BNeckPt)
        BNeckPt.Y -= 0.25
        ' ShoulderPt is overwritten with the point FacingWidth from BNeckPt toward the back
        ' shoulder, making the facing's shoulder edge.
        Locate(BNeckPt, gdpBShldPt, udtSetting.FacingWidth, ShoulderPt)
        AddLineBP(BNeckPt, ShoulderPt)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        'Flip to other side of back
        giBBodySide = 1
        BArmDepth.X = -(gdBodyWidth + BChest)
        ' This mirrors the global side waist about -gdBodyWidth: with width 20 and gdpBSideWaist.X
        ' = -10.75, X = -(20 - 10.75 + 20) = -29.25. This matches the cShldPt result in
        ' SheathOneShoulderBack.
        BSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)

        dpP0.X = BArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y + 0.05
        AddArcBP(BNeckPt, dpP0, BArmDepth)

        ' BSideWaist is replaced by the point FacingWidth from the underarm toward it, so the side
        ' edge is only as long as the facing is wide.
        Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)

        ' The inner arc bows through a point 0.25 right of the shortened side point and closes the
        ' strip back to ShoulderPt.
        dpP0.X = BSideWaist.X + 0.25
        dpP0.Y = BSideWaist.Y

        AddArcBP(ShoulderPt, dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)
        '  Add seamline if requested
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Draws both front halves with the second half's shoulder running from CfNeckPt to the
    ''' mirrored ArmscyeTop. It then draws a separate upper front, piece 131 on section 9, with a
    ''' two-arc neckline, and separates it by (0, 4). No back routine is called.
    ''' </summary>
    Friend Sub AsianSheathFront()

        Try
            '  Set style section color
            giFBodySide = 0

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)    '  Get length of skirt front and back fin
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FArmDepth.Y += BustAdj * 2
            CfNeckPt.X = 0
            ' The centre-front neck is FNeckDepth below Cf plus the bust lift; Cf 15, FNeckDepth 3
            ' and BustAdj 0.25 give 12.5.
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = SideBottom.X
            End If

            '  Get necklines
            AsianSheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
            ' GetLayer for section 1 comes after the neckline call, so the skirt calls below use
            ' the layer it returns.
            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)    '  Add Style name

            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            '  Sheath the front skirt
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength

                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FSideWaist.Y
                            AddLineBP(dpP0, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select


            giFBodySide = 1
            '  Set bust point
            DrawBustPt(BustAdj)

            '  Flip geometry to others side
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            ' Shoulder line
            AddLineBP(CfNeckPt, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            FilledRectangleMarking(ArmscyeTop)

            DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            '  Sheath the front skirt
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FSideWaist.Y
                            AddLineBP(dpP0, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select

            GetLayer(iLayerNum, colLayerColor, 9)

            ' The upper front works on the mirrored global neck and shoulder points.
            NeckPt.X = -gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' dpP0 and dpP2 are computed identically, so the two neckline arcs meet at that point.
            ' One runs from it through a point 0.25 in and 1.75 above CfNeckPt.Y to NeckPt; the
            ' other runs from CfNeckPt through (0.25, CfNeckPt.Y) to it.
            dpP0.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP0.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
            dpP1.X = NeckPt.X - 0.25
            dpP1.Y = CfNeckPt.Y + 1.75
            AddArcBP(dpP0, dpP1, NeckPt)
            ' LegLength is reused here to hold the first arc's length, which is added to the
            ' second arc's length to give gdFNeckLength.
            LegLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

            dpP1.X = 0.25
            dpP1.Y = CfNeckPt.Y

            dpP2.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
            AddArcBP(CfNeckPt, dpP1, dpP2)

            gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, dpP2) + LegLength
            ' The centre-front-to-ArmscyeTop line is drawn again as an edge of the upper front,
            ' followed by its shoulder line and an armhole arc through UarmMid.
            AddLineBP(CfNeckPt, ArmscyeTop)

            NeckPt.X = -gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            AddLineBP(NeckPt, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            dpP0.X = NeckPt.X + 1                 '  Add front note
            dpP0.Y = CfNeckPt.Y + 1             '  Add front note

            gsPieceName = "Upper Front"
            DrawText(dpP0, 131)                '  Add Style note

            '  Add seamline if requested
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(131, colYFront, True)
            End If

            ' The upper front is moved by (0, 4), a fixed offset rather than one from
            ' GetSeparatePiecesBackOffset.
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(131, dpP0)

        Catch ex As Exception

            Dim st As String

            st = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
