''' <summary>
''' Drafts the front and back bodice pieces for four sheath raglan variants: standard, waist-dart,
''' no-dart and blouson. Each front routine gathers measurements into the module fields and builds
''' the side seam and the two-arc raglan armhole. It then adds any darts, skirt or waist line and
''' labels the piece. Next it calls its matching back routine, and finally calls CalcFrontArmhole
''' with armhole points that the back routine has just computed. Fronts hand values to backs through
''' these fields and globals, such as BustAdj and, in some variants, gdFSideseamLength and
''' HemAllowance, so a back's result depends on the front that ran before it. Only the front
''' routines catch exceptions, so a failure in a back routine is reported under the front's name and
''' skips the final armhole step.
''' </summary>
Module modSheathRaglanStyles
    ''' <summary>
    ''' Filled by GetLayer at the start of each routine, with mode 1 in the front routines and 2 in
    ''' the back routines.
    ''' </summary>
    Private colLayerColor As Color
    Private FLDartPoint As Point2d = Nothing
    Private BUDartPoint As Point2d = Nothing
    Private BArmDepth As Point2d = Nothing
    Private FSideHem As Point2d = Nothing
    Private BSideHem As Point2d = Nothing
    Private FArmDepth As Point2d = Nothing
    ''' <summary>
    ''' Set by BustCupAdjustment in the front routines and read by CalcNeckShoulderPoints in
    ''' SheathRaglanBack and SheathRaglanNoDartBack. A back drafted without a front first uses
    ''' whatever value is left over, which starts at zero.
    ''' </summary>
    Private BustAdj As Double = Nothing
    Private SideDartAngle As Double = Nothing
    Private ArmscyeTop As Point2d = Nothing
    Private ArmscyeBottom As Point2d = Nothing
    Private ShoulderLeft As Point2d = Nothing
    Private ShoulderRight As Point2d = Nothing
    Private NeckPt As Point2d = Nothing
    Private ShoulderPt As Point2d = Nothing
    Private LArmMid As Point2d = Nothing
    Private UarmMid As Point2d = Nothing
    Private BSideWaist As Point2d = Nothing
    Private SideDartCenter As Point2d = Nothing
    Private SideDartPt As Point2d = Nothing
    Private SideTop As Point2d = Nothing
    Private SideBottom As Point2d = Nothing
    Private BHip As Double = Nothing
    Private BChest As Double = Nothing
    ''' <summary>
    ''' Set only by the blouson front when seams are on, and read by the blouson back under the same
    ''' SeamAll condition to place its hem seam curve.
    ''' </summary>
    Private HemAllowance As Double = Nothing
    Private FrontFinLength As Double = Nothing
    Private BackFinLength As Double = Nothing
    Private SideFrontFinLength As Double = Nothing
    Private SideBackFinLength As Double = Nothing

    ''' <summary>
    ''' Scratch points. Each use in this module either sets both coordinates or receives the point
    ''' as an output before reading it.
    ''' </summary>
    Private dpP0 As Point2d = Nothing 'Temp points
    Private dpP1 As Point2d = Nothing 'Temp points
    Private dpP2 As Point2d = Nothing 'Temp points


    Private dAngle As Double = Nothing
    Private FChest As Double = Nothing
    ''' <summary>
    ''' Arm depth height shared by front and back routines. Each back routine recomputes it before
    ''' use, and the no-dart routines rework it from udtMeas.Cb.
    ''' </summary>
    Private Depth As Double = Nothing
    Private FHip As Double = Nothing
    Private FWaist As Double = Nothing
    Private BWaist As Double = Nothing
    Private FSideWaist As Point2d = Nothing
    Private P0 As Point2d = Nothing
    Private P1 As Point2d = Nothing
    Private P2 As Point2d = Nothing
    Private LegLength As Double = Nothing

    Private FUDartPoint As Point2d = Nothing 'UPPER DART POINT IN FRONT
    Private iLayerNum As Integer

    ''' <summary>
    ''' Drafts the standard front. It works out the side bust dart, sets the arm depth, and draws
    ''' the raglan armhole as two arcs from the raglan neck point through the mid-arm point down to
    ''' the arm depth. It then adds upper darts, side seam, waist darts and the skirt or waist line
    ''' chosen by garment type and length, and finishes by drafting the back and the front armhole.
    ''' </summary>
    Friend Sub SheathRaglanFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            ' These calls supply the values read by the rest of the routine, such as FChest, FHip,
            ' FSideWaist, FArmDepth and the dart points, so they run before any drawing.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetTShirtChest(FChest, BChest, FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' With WaistFit 2 the side waist takes the X of the lower side dart point. For garment
            ' type 5 the next line then overrides it with the hip width less 0.75, e.g. FHip 10
            ' gives X = -9.25.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = SideBottom.X
            End If
            If giGarmentType = 5 Then FSideWaist.X = -(FHip - 0.75)
            ' Raises the arm depth by twice the bust cup adjustment, e.g. BustAdj 0.25 lifts it by
            ' 0.5.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' Locate shifts the arm depth by 1 with respect to the side waist. The next line
            ' forces X back to -FChest, so only the vertical part of that shift survives and the
            ' chest width stays exact.
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)
            FArmDepth.X = -FChest
            ' Copied to the global gdpFArmDepth before RaglanNecklines is called, so any reader of
            ' that global during the call sees the adjusted point.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, 100, colUFront)
            ' Refreshes iLayerNum and colLayerColor for the front after RaglanNecklines, before
            ' the armhole is drawn.
            GetLayer(iLayerNum, colLayerColor, 1)
            ' Guide point 0.125 across and 0.75 below the front shoulder point. It is the middle
            ' point passed to LocatePtArc for both armhole points.
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75
            'Fix Raglan Armed
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            ' The chest control point starts at the midpoint of the mid-arm and raglan neck
            ' points, then is pushed 0.375 off that line at -gdRAngle. The back routines do the
            ' same with +gdRAngle.
            LocateMid(gdpFMidArm, gdpRaglanFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)
            DrawBustPt(BustAdj)
            ' Upper arc runs from the raglan neck point through the chest point to mid-arm; the
            ' lower arc runs from mid-arm through the lower-arm point to the arm depth. Their
            ' lengths are kept in gdFUpperArmLength and gdFLowerArmLength for code outside this
            ' routine.
            AddArcBP(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFUpperArmLength = LENGTHOFARC(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            ' The front mid-arm join gets a filled rectangle, while the back routines mark theirs
            ' with a filled circle.
            FilledRectangleMarking(gdpFMidArm)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop,
                                 ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            ' Garment type 3 draws a skirt only when ULength is 4; otherwise it draws just a waist
            ' line from X = 0 to the side waist. Type 5 draws that waist line only when ULength is
            ' 1 and nothing otherwise. Every other type draws the skirt.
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
            ' Seam allowances are added whenever SeamAll is positive, except for garment type 5.
            If Not (giGarmentType = 5) And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y
            ' gsPieceName is shared with the back routine, which sets it to Back for its own
            ' label.
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' The back is drafted inside this Try and reads values set above, such as BustAdj. It
            ' also computes UarmMid and ArmscyeTop and passes LArmMid and ArmscyeBottom to its
            ' helpers, and the next line hands all four to CalcFrontArmhole.
            SheathRaglanBack()
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Catch e As Exception
            Dim sProcName As String
            ' GetCurrentMethod inside this Catch yields this front routine's name, so errors
            ' raised in the back routine are reported under the front's name too.
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, e)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the waist-dart front. The side waist point is found by turning a waist target about
    ''' the upper dart point by the side dart angle. The routine then draws the armhole, side seam,
    ''' and either a flared or straight skirt with waist darts before drafting the back.
    ''' </summary>
    Friend Sub SheathRaglanWaistDartFront()

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetTShirtChest(FChest, BChest, FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Side dart angle from the upper dart point and the two side dart ends. It rotates the
            ' side waist point and is passed on to the dart and skirt helpers.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.X = -FChest
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            ' Waist target at Y = 0. WaistFit 2 puts it under the arm depth; otherwise it sits at
            ' the hip width less 0.75, e.g. FHip 10 gives (-9.25, 0).
            Select Case udtStyle.WaistFit
                Case 2
                    dpP1.X = FArmDepth.X
                    dpP1.Y = 0
                Case Else
                    dpP1.X = -(FHip - 0.75)
                    dpP1.Y = 0
            End Select
            ' LegLength is the target's distance from the dart point. LinePt gets that exact
            ' distance with the angle -SideDartAngle, and its result becomes the side waist.
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75
            'fix Raglan Armed
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            LocateMid(gdpFMidArm, gdpRaglanFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)
            DrawBustPt(BustAdj)
            AddArcBP(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFUpperArmLength = LENGTHOFARC(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)
            ' Same waist target and rotation as before the armhole step, recomputed from the
            ' current module fields just before the side seam is drawn.
            Select Case udtStyle.WaistFit
                Case 2
                    dpP1.X = FArmDepth.X
                    dpP1.Y = 0
                Case Else
                    dpP1.X = -(FHip - 0.75)
                    dpP1.Y = 0
            End Select
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            ' HemlineSweep 2 gives the flared skirt whatever the garment type. The BSideWaist
            ' passed here still holds what the last back routine left, because SheathRaglanBack
            ' runs only at the end of this routine.
            If udtStyle.HemlineSweep = 2 Then
                If udtStyle.NumFTorsoDarts > 0 Then
                    SheathFrontDartsForWaist(SideDartAngle)
                End If
                SheathFlaredSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist, BSideWaist, FHip)
            Else
                ' Type 3 draws a straight skirt only for ULength 4 and otherwise uses the dress
                ' dart variant. Type 5 adds dress darts only for ULength 1. Other types get darts,
                ' when any, plus a straight skirt.
                Select Case giGarmentType
                    Case 3
                        Select Case udtStyle.ULength
                            Case 4
                                If udtStyle.NumFTorsoDarts > 0 Then SheathFrontDartsForWaist(SideDartAngle)
                                SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
                            Case Else
                                If udtStyle.NumFTorsoDarts > 0 Then SheathFrontDartsForWaistDresses(SideDartAngle, FSideWaist)
                        End Select
                    Case 5
                        If udtStyle.ULength = 1 Then
                            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontDartsForWaistDresses(SideDartAngle, FSideWaist)
                        End If
                    Case Else
                        If udtStyle.NumFTorsoDarts > 0 Then SheathFrontDartsForWaist(SideDartAngle)
                        SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
                End Select
            End If

            If Not (giGarmentType = 5) And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            ' Front side seam length, measured once the seam is final. SheathRaglanBack reads it
            ' to place the back arm depth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' Label sits 1 to the side of the shoulder point at arm depth height.
            dpP0.X = gdpFShldPt.X + 1
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            SheathRaglanBack()
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Catch e As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, e)
        End Try

    End Sub


    ''' <summary>
    ''' Drafts the back for the standard and waist-dart fronts, which call it at their end. It has
    ''' no handler of its own, so exceptions reach the calling front's Catch. Back lines start at X
    ''' = -gdBodyWidth, where front lines start at X = 0.
    ''' </summary>
    Friend Sub SheathRaglanBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetTShirtChest(FChest, BChest, FHip, BHip)
        GetWaist(FWaist, BWaist)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        ' Two thirds of udtMeas.Cf, e.g. Cf 15 gives 10.
        Depth = udtMeas.Cf / 3 * 2
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X
        ' ArmscyeTop lies 60% of the way down from shoulder height to Depth before the settings
        ' are applied. Shoulder Y 16 and Depth 10 give 16 - 6 * 0.6 = 12.4.
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop
        ' X values are counted from -gdBodyWidth. For example, gdBodyWidth 20 and BChest 9 give
        ' -11, and the side waist with BHip 10 gives -(20 - 9.25) = -10.75.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        'fix raglan straight
        BSideWaist.Y = 0
        ' Uses the front side seam length as the distance from the side waist, then resets X, so
        ' only the height comes from this step. The standard front does not set gdFSideseamLength,
        ' so its last stored value is used there.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        BArmDepth.X = -(gdBodyWidth - BChest)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
        ' GetBackLowerArmholePoint runs before CalcBackArmhole so that the lower armhole point
        ' comes from the current ArmscyeTop and arm depth.
        GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
        CalcBackArmhole(gdpBShldPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' Same construction as the front armhole, but through UarmMid rather than a guide point
        ' near the shoulder, using gdBArmLength, and with +gdRAngle for the chest point.
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)
        LocateMid(gdpBMidArm, gdpRaglanBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
        LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)

        AddArcBP(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        FilledCircleMarking(gdpBMidArm)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
        ' Same garment-type and length choice as the front, but the waist line starts at X =
        ' -gdBodyWidth.
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, BSideWaist)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BSideWaist.Y
                    AddLineBP(dpP0, BSideWaist)
                End If
            Case Else
                DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End Select

        ' Label goes 3 in from -gdBodyWidth and 2 above Depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If Not (giGarmentType = 5) And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        ' GetSeparatePiecesBackOffset fills dpP0 with the shift given to SeparatePieces for the
        ' piece drawn under 104. Its X is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        ' CalcBackArmhole runs again here, after the pieces are separated, with the same
        ' arguments.
        CalcBackArmhole(gdpBShldPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

    End Sub

    ''' <summary>
    ''' Drafts the no-dart front with a straight side seam from arm depth to side waist and a waist
    ''' or skirt chosen by ULength. Its arm depth comes from udtMeas.Cb instead of bust dart
    ''' geometry. It then drafts the no-dart back.
    ''' </summary>
    Friend Sub SheathRaglanNoDartFront()

        Dim x As Double = Nothing
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetTShirtChest(FChest, BChest, FHip, BHip)
            GetWaist(FWaist, BWaist)
            Depth = udtMeas.Cf / 3 * 2
            ' After these two lines Depth equals Cb/2 - 0.625, so Cf drops out. For example, Cf 15
            ' and Cb 16 give x = 3 and Depth = 7.375.
            x = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (x - 0.375)
            ' Arm depth starts at (-FChest, Depth), and Locate offsets it by Armdrop with respect
            ' to (-FHip, FrontFinLength). The reset below keeps only the vertical part.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'fix raglan straight
            FArmDepth.X = -FChest

            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If
            FSideWaist.Y = 0

            ' Stored before any drawing. SheathRaglanNoDartBack reads it when udtStyle.FDarts is
            ' not zero.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            LocateMid(gdpFMidArm, gdpRaglanFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)
            DrawBustPt(BustAdj)
            AddArcBP(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFUpperArmLength = LENGTHOFARC(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)
            ' With WaistFit 2 the side waist collapses onto the arm depth, so no side seam line is
            ' drawn; otherwise the straight seam is drawn.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                AddLineBP(FArmDepth, FSideWaist)
            End If
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            ' ULength 0 or 4 adds a skirt except for garment type 5. Value 3 draws a side seam and
            ' waist line at RaiseWaist height under the arm depth. Any other value draws the waist
            ' line at Y = 0. The side waist point and waist length go to globals only in the last
            ' two cases.
            Select Case udtStyle.ULength
                Case 0, 4
                    If Not giGarmentType = 5 Then
                        DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                    End If
                Case 3
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = udtSetting.RaiseWaist
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(FArmDepth, FSideWaist)
                    AddLineBP(dpP0, FSideWaist)
                    gdpFSideWaist.X = FSideWaist.X
                    gdpFSideWaist.Y = FSideWaist.Y
                    gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                Case Else
                    ' Resetting Y to 0 also undoes the WaistFit 2 collapse to arm depth height
                    ' while keeping that X.
                    FSideWaist.Y = 0
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    gdpFSideWaist.X = FSideWaist.X
                    gdpFSideWaist.Y = FSideWaist.Y
                    gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
            End Select
            If Not (giGarmentType = 5) And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            SheathRaglanNoDartBack()
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Catch e As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, e)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the back for the no-dart front. The arm depth is built from Depth and Armdrop when
    ''' udtStyle.FDarts is 0, otherwise from the front side seam length.
    ''' </summary>
    Friend Sub SheathRaglanNoDartBack()
        Dim x As Double = Nothing

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetTShirtChest(FChest, BChest, FHip, BHip)
        GetWaist(FWaist, BWaist)
        CalcNeckline()

        CalcNeckShoulderPoints(BustAdj)
        Depth = udtMeas.Cf / 3 * 2

        ' Same rework as the no-dart front, so Depth = Cb/2 - 0.625 here too.
        x = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (x - 0.375)
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop

        'fix raglan straight
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' With FDarts 0, the arm depth is offset by Armdrop with respect to the side waist and
        ' then raised 0.5. Otherwise Locate starts at BSideWaist, with the BArmDepth value the
        ' field holds from earlier calls, and uses gdFSideseamLength as the distance.
        If udtStyle.FDarts = 0 Then
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth
            Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
            BArmDepth.Y = BArmDepth.Y + 0.5
        Else
            Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        End If
        ' X is forced to the back chest width after both branches, so only Y depends on the
        ' branch.
        BArmDepth.X = -(gdBodyWidth - BChest)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)
        LocateMid(gdpBMidArm, gdpRaglanBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
        LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)

        AddArcBP(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        FilledCircleMarking(gdpBMidArm)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
        ' Like the front, but the skirt is drawn only for garment types below 5, and the 3 and
        ' default cases also draw a line from arm depth to side waist.
        Select Case udtStyle.ULength
            Case 0, 4
                If giGarmentType < 5 Then
                    DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
                End If
            Case 3
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = udtSetting.RaiseWaist
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(BArmDepth, BSideWaist)
                AddLineBP(dpP0, BSideWaist)
                gdpBSideWaist.X = BSideWaist.X
                gdpBSideWaist.Y = BSideWaist.Y
                gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
            Case Else
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = 0
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(BArmDepth, BSideWaist)
                AddLineBP(dpP0, BSideWaist)
                gdpBSideWaist.X = BSideWaist.X
                gdpBSideWaist.Y = BSideWaist.Y
                gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If Not (giGarmentType = 5) And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        CalcBackArmhole(gdpBShldPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

    End Sub

    ''' <summary>
    ''' Drafts the blouson front. The side seam is tilted by the side dart angle for garment type 3,
    ''' or by the hem flare otherwise, and the armhole is built on gdpFArmDepth. The hem is drawn as
    ''' a curve at FrontFinLength, and when seams are on, both seam ends are offset and a hem
    ''' allowance line is added.
    ''' </summary>
    Friend Sub SheathRaglanBlousonFront()

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetTShirtChest(FChest, BChest, FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' For type 3 the tilt is the side dart angle; otherwise it is the angle INCHtoRAD
            ' derives from HemFlare over the vertical line from arm depth down to FrontFinLength.
            If giGarmentType = 3 Then
                dAngle = SideDartAngle
            Else
                dpP1.X = FArmDepth.X
                dpP1.Y = FrontFinLength
                dAngle = INCHtoRAD(FArmDepth, dpP1, udtSetting.HemFlare)
            End If
            Select Case udtStyle.WaistFit
                Case 1
                    dpP1.X = -(FHip - 0.75)
                    dpP1.Y = 0
                Case 2
                    dpP1.X = gdpFArmDepth.X
                    dpP1.Y = 0
            End Select
            ' The side waist is rebuilt at its current distance from the arm depth, turned by
            ' -dAngle, which tilts the side seam.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            LinePt(FArmDepth, FSideWaist, LegLength, -dAngle, FSideWaist)
            ' gdpFArmDepth is the armhole base: the arcs, the drawn side seam and the label height
            ' all use it. FArmDepth is kept for placing the hem and the seam ends.
            Locate(FArmDepth, FSideWaist, 1, gdpFArmDepth)
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75
            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            LocatePtArc(gdpFArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(gdpFArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            LocateMid(gdpFMidArm, gdpRaglanFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)
            DrawBustPt(BustAdj)
            AddArcBP(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, gdpFArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, gdpFArmDepth)
            FilledRectangleMarking(gdpFMidArm)
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            ' The hem point uses gdFSideseamLength as left by earlier code, less FrontFinLength.
            ' The drawn length then overwrites gdFSideseamLength, and the blouson back reads that
            ' new value.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength - FrontFinLength, FSideHem)
            AddLineBP(gdpFArmDepth, FSideHem)
            gdFSideseamLength = LINELENGTH(gdpFArmDepth, FSideHem)
            ' Hem curve from (0, FrontFinLength) through a point 0.25 further out to FSideHem. Its
            ' length plus gdFHemlineExt is stored in gdFHemline.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -0.25
            dpP1.Y = FrontFinLength
            DrawHemlineCurve(dpP0, dpP1, FSideHem)
            gdFHemline = LENGTHOFARC(dpP0, dpP1, FSideHem) + gdFHemlineExt
            If udtSetting.SeamAll > 0 Then
                ' Each seam end is moved SeamAll along the seam and then SeamAll off it, at
                ' -gdRAngle at the arm end and +gdRAngle at the hem end. FArmDepth and FSideHem
                ' are overwritten, so CalcFrontArmhole later receives the shifted arm depth.
                Locate(FArmDepth, FSideHem, udtSetting.SeamAll, P0)
                Locate(FSideHem, FArmDepth, udtSetting.SeamAll, P1)

                LinePt(FArmDepth, P0, udtSetting.SeamAll, -gdRAngle, FArmDepth)
                LinePt(FSideHem, P1, udtSetting.SeamAll, gdRAngle, FSideHem)

                ' Locate gets a negative HemWidth for the side end of the hem allowance, and the
                ' allowance curve runs at FrontFinLength - HemWidth. HemWidth is kept in
                ' HemAllowance for the back.
                Locate(FSideHem, FArmDepth, -udtSetting.HemWidth, P0)
                DrawHemlineSeam(FSideHem, P0)
                HemAllowance = udtSetting.HemWidth
                dpP0.X = 0
                dpP0.Y = FrontFinLength - HemAllowance
                dpP1.X = -0.25
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemlineSeamCurve(dpP0, dpP1, P0)
                ' Seams here depend only on SeamAll, not on garment type.
                AddSeams(100, colUFront, True)
            End If
            dpP0.X = gdpFShldPt.X + 1
            dpP0.Y = gdpFArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            SheathRaglanBlousonBack()
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Catch e As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, e)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the blouson back. It reads gdpBShldPt without computing neck or shoulder points
    ''' itself, and takes the side seam length and hem allowance from the blouson front.
    ''' </summary>
    Friend Sub SheathRaglanBlousonBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetTShirtChest(FChest, BChest, FHip, BHip)
        GetWaist(FWaist, BWaist)
        Depth = udtMeas.Cf / 3 * 2
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Locate(BArmDepth, BSideWaist, 1, BArmDepth)
        'BACK
        Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
        ' Final arm depth is X from the back chest and Y = Depth - Armdrop, e.g. Depth 10 and
        ' Armdrop 1 give 9.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        ' The side waist is turned by an angle INCHtoRAD derives from a fixed 4, with the opposite
        ' sign to the front's tilt, and keeps its distance from the arm depth.
        dAngle = INCHtoRAD(BArmDepth, BSideWaist, 4)
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)

        ' The arm depth shifts 1.5 along the seam line. The hem point is then placed
        ' gdFSideseamLength from it, the drawn length the blouson front just stored.
        Locate(BArmDepth, BSideWaist, 1.5, BArmDepth)
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideHem)

        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)
        LocateMid(gdpBMidArm, gdpRaglanBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
        LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)

        AddArcBP(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        FilledCircleMarking(gdpBMidArm)
        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        AddLineBP(BArmDepth, BSideHem)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = BackFinLength
        ' Hem curve from (-gdBodyWidth, BackFinLength) through a point 0.25 further in, ending at
        ' BSideHem; its length plus gdBHemlineExt goes to gdBHemline.
        DrawHemlineCurve(dpP0, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(dpP0, dpP1, BSideHem) + gdBHemlineExt
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' Seam ends are offset as on the front but with the gdRAngle signs swapped. The hem curve
        ' uses HemAllowance, which the blouson front set under the same SeamAll condition.
        If udtSetting.SeamAll > 0 Then
            Locate(BArmDepth, BSideHem, udtSetting.SeamAll, P0)
            Locate(BSideHem, BArmDepth, udtSetting.SeamAll, P1)

            LinePt(BArmDepth, P0, udtSetting.SeamAll, gdRAngle, BArmDepth)
            LinePt(BSideHem, P1, udtSetting.SeamAll, -gdRAngle, BSideHem)

            Locate(BSideHem, BArmDepth, -udtSetting.HemWidth, P0)
            DrawHemlineSeam(BSideHem, P0)
            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth + 0.25
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeamCurve(dpP0, dpP1, P0)
            AddSeams(104, colUBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' Separation uses three times HemFlare instead of GetSeparatePiecesBackOffset. HemFlare 2
        ' gives an X shift of -6, which is also kept in gdBackXOffset.
        dpP0.X = -udtSetting.HemFlare * 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        CalcBackArmhole(gdpBShldPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

    End Sub

End Module
