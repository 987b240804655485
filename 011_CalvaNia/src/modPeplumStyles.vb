''' <summary>
''' Drafts the bodice front and back for peplum garments, then the peplum, belt, midriff and tail
''' pieces that hang from them. Each piece is drawn on its own CAD layer (100/104 bodice, 131/132
''' peplum, 108 pleated skirt, 144/145 belt) and then passed to SeparatePieces. A front routine
''' gathers measurements, outlines the bodice and stores waist and side-seam lengths in globals such
''' as gdFWaistLength, gdEmpireFWaistLength and gdFSideseamLength. It then calls BeltFront if the
''' front is belted and dispatches on udtStyleText.PeplumStyle; the back routines follow the same
''' path with BeltBack and a shorter dispatch. The module-level points and lengths are shared by
''' every routine, so peplum routines without parameters work from whatever the last bodice routine
''' left in fields such as FSideWaist, FHip, FWaist and FExtension. Peplum pieces put centre front
''' at X = 0 and centre back at X = -gdBodyWidth, with the waist near Y = RaiseWaist and the hem at
''' the negative Y of -FinLength.
''' </summary>
Module modPeplumStyles
    ''' <summary>
    ''' Module-level state shared by every routine below: the bodice routines fill these points and
    ''' measurements, and the peplum, belt and tail routines that run afterward read them without
    ''' recomputing, so changing one routine's assignments can shift another routine's geometry.
    ''' </summary>
    Dim CfWaistPt, BLDartPoint, BNeckPt As Point2d
    Dim FSideHem, BSideHem, FSideHip, BSideHip, FSideHip1, BSideHip1, FLDartPoint, BUDartPoint, DartPt, FArmDepth, BArmDepth As Point2d
    ''' <summary>
    ''' FrontFinLength and BackFinLength carry two meanings: the bodice routines fill them from
    ''' GetDressWaistLength or GetEmpireFinLength, while the peplum routines overwrite
    ''' FrontFinLength with -udtSetting.FinLength, a negative Y for the peplum hem.
    ''' </summary>
    Dim FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength As Double
    Dim ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt As Point2d
    Dim LArmMid, UarmMid, CbWaistPt, CfHem, CbHem, P1, P2 As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter, SideDartPt, WaistDartPt, WaistDartCenter As Point2d
    Dim SideTop, SideBottom, WaistLeftDart, WaistRightDart As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points reassigned immediately before each drawing call in every routine; their
    ''' values carry no meaning from one call to the next.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, dpP3 As Point2d
    Dim FChest, Depth, FWaist As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d

    Dim LegLength As Double
    Dim Int1, P0 As Point2d
    Dim FWDart, FHip, BHip As Double

    Dim dAngle As Double
    Dim SideBottomLength, SideTopLength As Double

    Dim BustAdj, BWaist, HemAllowance, FExtension, BExtension As Double
    Dim BWDart As Double

    ''' <summary>
    ''' Receives the return of gActiveCAD.Last each time the last entity's handle is fetched into
    ''' glEHandle0 for SetMirrorLineXData.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Drafts the darted front bodice on layer 100, records its waist lengths in globals, adds a
    ''' front belt when BeltedFront is set and then draws the chosen peplum. Any exception is caught
    ''' and reported through GeneralError with this routine's name, so a failure partway leaves
    ''' whatever was already drawn in place.
    ''' </summary>
    Friend Sub PeplumFront()
        Dim dTorsoWaistLen As Double = 0.0
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' These calls fill the shared fields in place; all later geometry here, and in the
            ' peplum routine dispatched at the end, reads FChest, FWaist, FHip and the dart points
            ' from them.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll

            ' Depth is two thirds of the centre-front measurement, so a Cf of 15 gives 10; in this
            ' routine it only places the style text near the end.
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The arm depth moves by twice the bust cup adjustment, so a BustAdj of 0.25 shifts
            ' FArmDepth.Y by 0.5 before the armhole is calculated from it.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            ' The side waist starts 0.75 inside the front hip width on the baseline Y = 0; an FHip
            ' of 10 gives X = -9.25. Locate later places it at the finished length.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' Dart legs sit half the dart width either side of the upper dart point's X; with
            ' FUDartPoint.X = -4 and FWDart = 1.5 they fall at -4.75 and -3.25.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            ' For belted fronts and ULength 2 or 3 both legs are re-placed by Locate relative to
            ' the dart point and FrontFinLength; the distance between the resulting legs is kept
            ' in dTorsoWaistLen for the empire waist length below.
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            dTorsoWaistLen = LINELENGTH(WaistRightDart, WaistLeftDart)

            ' After Locate positions the side waist from FArmDepth, its Y and both dart legs' Y
            ' are forced to FrontFinLength, so the whole waistline lies at one height.
            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            FSideWaist.Y = FrontFinLength
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            ' NeckPt and ShoulderPt are copied from gdpFNeckPt and gdpFShldPt only after
            ' DrawNecklineFront has run.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' With a shoulder length set, the shoulder point is shifted 0.25 in Y before Locate
            ' places it using the negated ShoulderLength from the neck point.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' The waistline runs from centre front (X = 0) to the side waist at the same Y; its
            ' drawn length feeds the waist globals below.
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            ' With torso darts the stitched waist is the measured FWaist, and a belted front also
            ' gets an empire length of the drawn line minus one dart span per dart, e.g. 9.25 -
            ' 1.5 × 2 = 6.25. Without darts the empire length is the drawn line, and the stitched
            ' length is FWaist only when belted. Darted but unbelted fronts leave
            ' gdEmpireFWaistLength at its earlier value.
            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                If udtStyle.BeltedFront Then
                    gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dTorsoWaistLen * udtStyle.NumFTorsoDarts)
                End If
                gdFWaistLength = FWaist
            Else
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                If udtStyle.BeltedFront Then
                    gdFWaistLength = FWaist
                Else
                    gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                End If
            End If
            ' gdFStWaistLen copies the final stitched length; BeltFront and the peplum routines
            ' called next read gdFWaistLength and gdEmpireFWaistLength, so these assignments have
            ' to come before those calls.
            gdFStWaistLen = gdFWaistLength
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seams go onto layer 100 before BeltFront and the peplum routine switch the CAD to
            ' their own layers.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            ' Straight and Split share StraightPeplumFront, which checks PeplumStyle itself for
            ' the Split changes; a PeplumStyle string not listed draws no peplum.
            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Flounce"
                    CircularPeplum()
                Case "Graduated"
                    GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated"
                    PeplumKnifePleatedSkirt()
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same draft as PeplumFront with three differences: the shoulder comes from
    ''' CalcFrontShoulderPt, upper darts are recalculated for FDarts 4 to 7, and the side seam is
    ''' drawn as a straight line whose length is stored in gdFSideseamLength for the back routines.
    ''' </summary>
    Friend Sub PeplumFrontDarts()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2.0
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            FWDart = GetFrontDartWidth(FWaist, FHip)

            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            Dim dTorsoWaistLen As Double = LINELENGTH(WaistRightDart, WaistLeftDart)

            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            FSideWaist.Y = FrontFinLength
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Only FDarts values 4 to 7 recompute the shoulder and armscye dart points; other
            ' values keep what CalcFrontArmhole and earlier routines left in ShoulderRight,
            ' ShoulderLeft, ArmscyeTop and ArmscyeBottom.
            Select Case udtStyle.FDarts
                Case 4, 5, 6, 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' Crop tops move the side waist straight below the arm depth, so the side seam becomes
            ' vertical; this runs after the waist Y was fixed and before the seam is drawn.
            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
                Case Else
            End Select

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            ' This side-seam length is what PeplumBack and PeplumNoDartsBack pass to Locate for
            ' the back arm depth; a belted front adds the belt width plus 0.25, so a 1.5 belt on a
            ' 7 seam stores 8.75.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.BeltedFront Then gdFSideseamLength = gdFSideseamLength + udtSetting.BeltWidth + 0.25

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                If udtStyle.BeltedFront Then
                    gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dTorsoWaistLen * udtStyle.NumFTorsoDarts)
                End If
                gdFWaistLength = FWaist
            Else
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                If udtStyle.BeltedFront Then
                    gdFWaistLength = FWaist
                Else
                    gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                End If
            End If
            gdFStWaistLen = gdFWaistLength

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' Unlike PeplumFront, the label is placed at the arm-depth height, 2 beyond the
            ' shoulder X.
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Flounce"
                    CircularPeplum()
                Case "Graduated"
                    GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated"
                    PeplumKnifePleatedSkirt()
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts a full cowl front in two passes: giFBodySide 0 draws one half from the computed
    ''' points, then giFBodySide 1 negates their X values to draw the other half, and drape lines
    ''' and a bias grainline cross the whole piece. No peplum is dispatched from here.
    ''' </summary>
    Friend Sub PeplumCowlFront()
        Dim pArmholePoint, pNecklinePoint As Point2d
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' CalcEmpireFrontDarts is given the FrontFinLength from GetDressWaistLength;
            ' GetEmpireFinLength then replaces FrontFinLength and BackFinLength before the
            ' neckline is drawn with them.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ArmscyeTop, ArmscyeBottom)
            Depth = udtMeas.Cf / 3 * 2
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' The side-seam length stored here is the one the back routines read; belting adds
            ' BeltWidth + 0.25 as in the darted front.
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.BeltedFront Then gdFSideseamLength = gdFSideseamLength + udtSetting.BeltWidth + 0.25
            EmpireFrontWaistline()
            dpP0.X = FArmDepth.X + 6
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 1
            DrawBustPt(BustAdj)
            ' Neckline 20 mirrors the neck point exactly and 21 also moves it by -3 in Y; other
            ' neckline values leave pNecklinePoint at its default.
            Select Case udtStyle.FNeckline
                Case 20
                    pNecklinePoint.X = -NeckPt.X
                    pNecklinePoint.Y = NeckPt.Y
                Case 21
                    pNecklinePoint.X = -NeckPt.X
                    pNecklinePoint.Y = NeckPt.Y - 3
            End Select
            ' Mirroring negates only X and writes back into the shared fields, so after this
            ' routine FArmDepth, FSideWaist, the dart points and the armhole midpoints stay
            ' negated for any later reader.
            pArmholePoint.X = -ShoulderPt.X
            pArmholePoint.Y = ShoulderPt.Y
            ArmscyeBottom.X = -ArmscyeBottom.X
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            WaistRightDart.X = -WaistRightDart.X
            WaistLeftDart.X = -WaistLeftDart.X
            WaistDartPt.X = -WaistDartPt.X
            WaistDartCenter.X = -WaistDartCenter.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            DrawFrontShoulderLine(pNecklinePoint, pArmholePoint, ShoulderRight, ShoulderLeft)
            AddArcBP(pArmholePoint, UarmMid, ArmscyeBottom)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            FilledRectangleMarking(ArmscyeBottom)

            AddLineBP(FArmDepth, FSideWaist)
            EmpireFrontWaistline()

            ' Drape lines use the front shoulder length gdFShLth as their leg length: a point
            ' LegLength across from the neck point is rotated by the negated angle CalcAngle
            ' measures against the shoulder point, giving P0, and each fold is a line to the neck
            ' point plus an arc to centre front.
            DrawMarkings(NeckPt, pNecklinePoint)
            LegLength = gdFShLth
            dpP1.X = NeckPt.X - LegLength
            dpP1.Y = NeckPt.Y
            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
            LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
            AddLineBP(P0, NeckPt)
            ' The arc ends on centre front at NeckPt.Y + 2 × FacingWidth, passing 0.25 off it, so
            ' a FacingWidth of 1.5 ends it 3 from the neck point's Y; the other side uses +0.25 so
            ' the two arcs mirror each other.
            dpP0.X = -0.25
            dpP0.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0
            dpP1.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)

            AddArcBP(P0, dpP0, dpP1)

            dpP1.X = pNecklinePoint.X + LegLength
            dpP1.Y = pNecklinePoint.Y
            dAngle = CalcAngle(pNecklinePoint, dpP1, pArmholePoint)
            LinePt(pNecklinePoint, dpP1, LegLength, -dAngle, P0)
            AddLineBP(P0, pNecklinePoint)

            dpP0.X = 0.25
            dpP0.Y = pNecklinePoint.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0
            dpP1.Y = pNecklinePoint.Y + (udtSetting.FacingWidth * 2)

            AddArcBP(P0, dpP0, dpP1)

            ' The bias grainline spans from -(FChest - 2) to FChest + 2, one unit past the side
            ' waist Y, and is drawn at -gd45Angle.
            dpP0.X = -(FChest - 2)
            dpP0.Y = FSideWaist.Y + 1
            dpP1.X = FChest + 2
            dpP1.Y = FSideWaist.Y + 1
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtStyle.BeltedFront Then BeltFront()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the darted back bodice on layer 104, records gdBWaistLength, gdEmpireBWaistLength and
    ''' gdBackXOffset, adds a back belt when BeltedBack is set and then draws the back peplum.
    ''' Unlike the front routines it has no Try block, so any exception goes to the caller.
    ''' </summary>
    Friend Sub PeplumBack()
        Dim BNeckPt As Point2d
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Dim dTorsoWaistLen As Double = 0.0

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        HemAllowance = udtSetting.SeamAll

        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2

        ' The back is laid out from centre back at X = -gdBodyWidth toward the side, so widths are
        ' subtracted from gdBodyWidth: with gdBodyWidth 20 and BHip 9 the side waist sits at -(20
        ' - 8.25) = -11.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        BWDart = GetBackDartWidth(BWaist, BHip)

        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If
        dTorsoWaistLen = LINELENGTH(WaistRightDart, WaistLeftDart)

        DrawNecklineBack(BackFinLength, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Back arm depth starts BChest from centre back at the Depth height, then Locate re-places
        ' it from the side waist using gdFSideseamLength, the value the last front routine stored,
        ' so the back side seam is sized from the front.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' The side waist is reset to Y = 0, located from the new arm depth by BackFinLength and
        ' forced back to Y = BackFinLength; the dart legs take that Y so the back waistline lies
        ' at one height.
        BSideWaist.Y = 0
        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        BSideWaist.Y = BackFinLength
        WaistRightDart.Y = BSideWaist.Y
        WaistLeftDart.Y = BSideWaist.Y

        Select Case udtStyleText.UStyle
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
            Case Else
        End Select
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)

        ' Same rules as the front: darted backs record BWaist as the stitched length and, when
        ' belted, the drawn waist line less one dart span per dart as the empire length; undarted
        ' backs record the drawn line, or BWaist if belted.
        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
            If udtStyle.BeltedBack Then
                gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - (dTorsoWaistLen * udtStyle.NumBTorsoDarts)
            End If
            gdBWaistLength = BWaist
        Else
            gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
            If udtStyle.BeltedBack Then
                gdBWaistLength = BWaist
            Else
                gdBWaistLength = LINELENGTH(dpP0, BSideWaist)
            End If
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' The offset is saved in gdBackXOffset before BeltBack runs, because BeltBack reuses it
        ' for its own piece unless the midriff is gathered or pleated.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        ' Only these styles get a back peplum here, and Petal's back is the straight back;
        ' GatheredPeplum, CircularPeplum and PeplumKnifePleatedSkirt, reached from the front
        ' dispatch, draw their back or combined pieces themselves.
        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated"
                GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                StraightPeplumBack(BSideWaist, BHip)
        End Select
    End Sub
    ''' <summary>
    ''' Drafts an undarted front: no side bust dart is calculated, the arm depth comes from the
    ''' chest and hip points with the arm drop, and torso darts are added only if NumFTorsoDarts is
    ''' positive. It stores gdFShLth, gdpMidFSideWaist and gdFSideseamLength before the belt and
    ''' peplum calls.
    ''' </summary>
    Friend Sub PeplumNoDartsFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2
            ' Algebraically this sets Depth to Cb / 2 - 0.625 whatever the Cf-based value was; a
            ' Cb of 16 gives 7.375.
            Depth = Depth - (Depth + 1 - (udtMeas.Cb / 2) - 0.375)

            ' Locate runs from the chest point (-FChest, Depth) toward the hip point (-FHip,
            ' FrontFinLength) with the arm drop, and the result is shifted 0.5 in Y to give the
            ' arm depth.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            ' SideDartAngle is not set in this routine, so DrawNecklineFront receives whatever the
            ' shared field holds from an earlier routine.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(0)
            ' The shoulder is a plain line here, and its length goes to gdFShLth, which
            ' PeplumCowlFront reads as its drape leg length.
            AddLineBP(NeckPt, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0
            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            ' gdpMidFSideWaist records the side waist before any crop-top shift moves it.
            gdpMidFSideWaist.X = FSideWaist.X
            gdpMidFSideWaist.Y = FSideWaist.Y

            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
                Case Else
            End Select
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.BeltedFront Then gdFSideseamLength = gdFSideseamLength + udtSetting.BeltWidth + 0.25
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)
            gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
            ' A belted front measures its stitched waist to the unshifted side point -(FHip -
            ' 0.75), so a crop-top shift does not change it; otherwise the drawn waistline length
            ' is used.
            If udtStyle.BeltedFront Then
                dpP1.X = -(FHip - 0.75)
                dpP1.Y = FSideWaist.Y
                gdFWaistLength = LINELENGTH(dpP0, dpP1)
            Else
                gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
            End If
            gdFStWaistLen = gdFWaistLength

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            If udtStyle.BeltedFront Then BeltFront()

            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Flounce"
                    CircularPeplum()
                Case "Graduated"
                    GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated"
                    PeplumKnifePleatedSkirt()
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts an undarted back. WaistFit picks the side waist: 1 puts it 0.75 inside the back hip,
    ''' 2 puts it straight below the arm depth, and other values leave the shared BSideWaist as it
    ''' was. The piece is offset by -FHip rather than by GetSeparatePiecesBackOffset.
    ''' </summary>
    Friend Sub PeplumNoDartsBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2
        DrawNecklineBack(BackFinLength, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        Select Case udtStyle.WaistFit
            Case 1
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = BackFinLength
            Case 2
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = BackFinLength
        End Select
        ' As in PeplumBack, the arm depth is re-placed using the front's gdFSideseamLength.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        BWDart = GetBackDartWidth(BWaist, BHip)
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        Dim dTorsoWaistLen As Double = LINELENGTH(WaistRightDart, WaistLeftDart)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        Select Case udtStyleText.UStyle
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
            Case Else
        End Select
        ' With a zero BackFinLength the side waist stays where WaistFit and the crop-top rule put
        ' it, instead of being located and levelled.
        If Not BackFinLength = 0 Then
            Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
            BSideWaist.Y = BackFinLength
        End If
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideWaist)
        ' Both branches below recompute this value with the same line, except darted unbelted
        ' backs, which keep this one.
        gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
            If udtStyle.BeltedBack Then
                gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - (dTorsoWaistLen * udtStyle.NumBTorsoDarts)
            End If
            gdBWaistLength = BWaist
        Else
            gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
            If udtStyle.BeltedBack Then
                gdBWaistLength = BWaist
            Else
                gdBWaistLength = LINELENGTH(dpP0, BSideWaist)
            End If
        End If
        ' gdpMidBSideWaist keeps the final side waist, after any crop-top shift.
        gdpMidBSideWaist.X = BSideWaist.X
        gdpMidBSideWaist.Y = BSideWaist.Y

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated"
                GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                StraightPeplumBack(BSideWaist, BHip)
        End Select
    End Sub
    ''' <summary>
    ''' Drafts a front whose side seam is rotated off the bust dart point by an angle from HemFlare,
    ''' with a curved hem at FrontFinLength. The peplum is dispatched before seams and the style
    ''' text are added, the reverse of PeplumFront.
    ''' </summary>
    Friend Sub PeplumGathersFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = FrontFinLength
            ' FWDart is not computed in this routine, so the dart legs use the value left in the
            ' shared field by an earlier routine.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            Dim dTorsoWaistLen As Double
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                dTorsoWaistLen = LINELENGTH(WaistRightDart, WaistLeftDart)
            End If

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf

            ' dAngle is what INCHtoRAD returns for 1.3 × HemFlare against a vertical line of
            ' length Cf from the origin; a HemFlare of 2 passes 2.6.
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare * 1.3)

            ' dpP1 sits at the arm-depth X on Y = 0; rotating it about FUDartPoint by
            ' -SideDartAngle gives P0, and the arm-depth-to-P0 length becomes a provisional
            ' side-seam length.
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)

            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)

            ' The side hem point is the same reference rotated by -dAngle instead, then Locate
            ' places it from FArmDepth at that provisional length minus FrontFinLength.
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideHem)
            Locate(FArmDepth, FSideHem, gdFSideseamLength - FrontFinLength, FSideHem)
            AddLineBP(FArmDepth, FSideHem)

            ' The stored side-seam length is the drawn side line, plus BeltWidth when belted;
            ' garment types 3 and 5 with ULength 2 skip the belt addition.
            Select Case giGarmentType
                Case 3, 5
                    If udtStyle.ULength = 2 Then
                        gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
                    Else
                        Select Case udtStyle.BeltedFront
                            Case False
                                gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
                            Case True
                                gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem) + udtSetting.BeltWidth
                        End Select
                    End If
                Case Else
                    Select Case udtStyle.BeltedFront
                        Case False
                            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
                        Case True
                            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem) + udtSetting.BeltWidth
                    End Select
            End Select
            ' The hem is one arc from centre front through a point 0.25 toward the side at the
            ' same Y, ending at FSideHem.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -0.25
            dpP1.Y = FrontFinLength
            AddArcBP(dpP0, dpP1, FSideHem)

            gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
            ' Belted fronts end with gdFWaistLength equal to FWaist; unbelted ones use the line
            ' from centre front to FSideWaist at (-(FHip - 0.75), FrontFinLength).
            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = -(FHip - 0.75)
                dpP1.Y = FSideWaist.Y
                gdFWaistLength = LINELENGTH(dpP0, dpP1)
                gdFWaistLength = FWaist
            Else
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
            End If

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Flounce"
                    CircularPeplum()
                Case "Graduated"
                    GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated"
                    PeplumKnifePleatedSkirt()
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the rotated side seam: the side is turned by the angle INCHtoRAD gives
    ''' for 4 off the arm-depth-to-side line, the arm depth is moved 1.5 along it, and the hem is an
    ''' arc from centre back. Belt, peplum, label, seams and piece offset follow in that order.
    ''' </summary>
    Friend Sub PeplumGathersBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Here arm depth is Depth less the arm drop; with Depth 10 and Armdrop 1 it is 9.
        BArmDepth.Y = (Depth - udtSetting.Armdrop)

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        DrawNecklineBack(BackFinLength, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        ' This gdBWaistLength is provisional; both branches below replace it.
        gdBWaistLength = LINELENGTH(dpP0, BSideWaist)
        dAngle = INCHtoRAD(BArmDepth, BSideWaist, 4)
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)
        Locate(BArmDepth, BSideWaist, 1.5, BArmDepth)

        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideHem)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' The back hem length follows the front side-seam length; for garment types 3 and 5 with
        ' ULength 2 the full length is used, otherwise BackFinLength is subtracted first.
        Select Case giGarmentType
            Case 3, 5
                If udtStyle.ULength = 2 Then
                    Locate(BArmDepth, BSideHem, gdFSideseamLength, BSideHem)
                Else
                    Locate(BArmDepth, BSideHem, gdFSideseamLength - BackFinLength, BSideHem)
                End If
            Case Else
                Locate(BArmDepth, BSideHem, gdFSideseamLength - BackFinLength, BSideHem)
        End Select

        AddLineBP(BArmDepth, BSideHem)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = BackFinLength
        AddArcBP(dpP0, dpP1, BSideHem)
        ' The side waist is reset to the unrotated point before the empire and stitched waist
        ' lengths are measured, so the rotation does not enter them.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
        If udtStyle.BeltedBack Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength
            dpP1.X = -(gdBodyWidth - (BHip - 0.75))
            dpP1.Y = BSideWaist.Y
            gdBWaistLength = LINELENGTH(dpP0, dpP1)
            gdBWaistLength = BWaist
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength
            gdBWaistLength = LINELENGTH(dpP0, BSideWaist)
        End If


        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated"
                GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                StraightPeplumBack(BSideWaist, BHip)
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"

        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Draws the straight or split front peplum on layer 131 from the waist down to -FinLength,
    ''' shaping the side from gdFWaistLength out to FHip. The parameters shadow the module fields of
    ''' the same names, and the waist width comes from gdFWaistLength rather than the argument's X.
    ''' </summary>
    Friend Sub StraightPeplumFront(FSideWaist As Point2d, FHip As Double)
        Dim dRaiseWaist As Double = 0.0

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' The hem sits at negative Y: a FinLength of 8 gives FrontFinLength = -8, and
        ' PeplumFrontExtension draws the centre-front edge with that value.
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        dRaiseWaist = udtSetting.RaiseWaist

        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        PeplumFrontExtension(FrontFinLength, FExtension)
        ' For Split the +2 comes after PeplumFrontExtension drew its slanted edge from (-2, -8),
        ' so the side hem moves to -6 while the hem line below starts at (-2, FrontFinLength - 2)
        ' = (-2, -8), the lower end of that edge.
        If udtStyleText.PeplumStyle = "Split" Then FrontFinLength = FrontFinLength + 2
        FSideWaist.X = -gdFWaistLength
        FSideHip.X = -FHip
        ' FSideHip is the hip point at -HipDepth; FSideHip1 is the arc's middle point, 0.25 off
        ' the hem level, used when the side is drawn as one arc to the hem.
        FSideHip.Y = -udtSetting.HipDepth
        FSideHip1.X = FSideHip.X
        FSideHip1.Y = FrontFinLength + 0.25
        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaiseWaist
        AddLineBP(CfWaistPt, FSideWaist)
        ' The side takes one of three shapes by length. A peplum ending at least 1 above hip depth
        ' gets a line or a short arc toward the hip; one ending less than 1 above it, or at it,
        ' gets one arc; a longer one gets an arc to the hip and then a straight line to the hem.
        If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
            ' A side waist wider than the hem, or within 0.1 of it, gets a straight line to the
            ' hip point; otherwise the side curves through FSideHip1 to the hem.
            If FSideWaist.X < FSideHem.X Then
                AddLineBP(FSideWaist, FSideHip)
            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                AddArcBP(FSideWaist, FSideHip1, FSideHem)
            End If
        ElseIf udtSetting.FinLength <= udtSetting.HipDepth Then
            AddArcBP(FSideWaist, FSideHip1, FSideHem)
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP0, FSideHip)
            AddLineBP(FSideHip, FSideHem)
        End If

        ' Split hems start 2 in from centre front, at the lower end of the slanted split edge;
        ' other styles hem straight from centre front.
        Select Case udtStyleText.PeplumStyle
            Case "Split"
                dpP0.X = -2
                dpP0.Y = FrontFinLength - 2
                AddLineBP(dpP0, FSideHem)
            Case Else
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                AddLineBP(dpP0, FSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, 131)

        ' Cummerbund midriffs use a separation offset of -8 instead of -6.
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -6
        End Select

        SeparatePieces(131, dpP0)
    End Sub
    ''' <summary>
    ''' Back version of StraightPeplumFront on layer 132, measured from centre back at -gdBodyWidth.
    ''' It reads BExtension and FHip from the shared fields, so they hold what the last
    ''' GetExtensions and GetHip calls stored.
    ''' </summary>
    Friend Sub StraightPeplumBack(BSideWaist As Point2d, BHip As Double)
        Dim FinLength As Double = 0

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        FinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        ' Here the Split +2 is applied before PeplumBackExtension, so the back centre edge ends at
        ' the raised hem: FinLength 8 gives -6.
        If udtStyleText.PeplumStyle = "Split" Then FinLength = FinLength + 2
        If udtStyle.BeltedBack Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth

        PeplumBackExtension(FinLength, BExtension)
        ' The side waist sits gdBWaistLength from centre back and the hip and hem BHip from it;
        ' with gdBodyWidth 20, gdBWaistLength 8 and BHip 9 these are X = -12 and -11.
        BSideWaist.X = -(gdBodyWidth - gdBWaistLength)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BSideHip1.X = BSideHip.X
        BSideHip1.Y = FinLength + 0.25
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = FinLength

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)
        ' In the short case a side waist further from centre back than the hip gets a line to the
        ' hip; at up to hip depth only an exact X match gives a line, and every other case an arc.
        If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
            If BSideWaist.X > BSideHip1.X Then
                AddLineBP(BSideWaist, BSideHip)
            Else
                AddArcBP(BSideWaist, BSideHip1, BSideHem)
            End If
        ElseIf udtSetting.FinLength <= udtSetting.HipDepth Then
            If BSideWaist.X = BSideHip.X Then
                AddLineBP(BSideWaist, BSideHip)
            Else
                AddArcBP(BSideWaist, BSideHip1, BSideHem)
            End If
        Else
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP0, BSideHip)
            AddLineBP(BSideHip, BSideHem)
        End If
        dpP0.X = -gdBodyWidth
        dpP0.Y = FinLength
        AddLineBP(dpP0, BSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        DrawText(dpP0, 132)

        ' The separation offset uses the module FHip, not the BHip argument.
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = -FHip
                dpP0.Y = -8
            Case Else
                dpP0.X = -FHip
                dpP0.Y = -6
        End Select

        SeparatePieces(132, dpP0)
    End Sub
    ''' <summary>
    ''' Draws front and back gathered peplums as rectangles dGatheredWidth wide, reaching from
    ''' RaiseWaist to -FinLength, on layers 131 and 132. It reads only settings and measurements,
    ''' not the bodice's stored waist lengths.
    ''' </summary>
    Friend Sub GatheredPeplum()
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' Each piece's width is a quarter of the eased waist times the gather ratio; RuffleGathers
        ' 1.5, WaistCir 28 and WaistEase 1 give 1.5 × 29 / 4 = 10.875.
        Dim dGatheredWidth As Double = udtSetting.RuffleGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        ' Closures 1, 2, 7 and 13 add a strip from X = 0 to FExtension with a centre-front line,
        ' hemline and, with seam allowance, hem seam marks; other closures get a plain edge at X =
        ' 0.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = udtSetting.RaiseWaist
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = FExtension
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = FExtension
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = FExtension
                dpP1.Y = FrontFinLength

                DrawHemline(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    ' The hem seam marks run SeamAll past the extension and HemAllowance below the
                    ' hem.
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            Case Else
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
        End Select


        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dGatheredWidth
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dGatheredWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dGatheredWidth
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -dGatheredWidth
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select
        SeparatePieces(131, dpP0)

        ' The back reuses the front's coordinates on layer 132 and differs only in its separation
        ' offset of -1.5 × dGatheredWidth.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        dpP0.X = -dGatheredWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dGatheredWidth
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -dGatheredWidth
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -dGatheredWidth
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = -(dGatheredWidth * 1.5)
                dpP0.Y = -8
            Case Else
                dpP0.X = -(dGatheredWidth * 1.5)
                dpP0.Y = -4
        End Select
        SeparatePieces(132, dpP0)
    End Sub

    ''' <summary>
    ''' Draws one circular peplum covering front and back: an inner waist arc and an outer hem arc
    ''' about (nFinLength, nFinLength), joined by straight edges whose extension strips depend on
    ''' UClosure and BClosure.
    ''' </summary>
    Friend Sub CircularPeplum()
        Dim dRadius, StWaistLen As Double

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        Dim nFinLength = udtSetting.FinLength
        ' The combined front and back waist is doubled, and the radius is that over 2π; with
        ' gdFWaistLength 8 and gdBWaistLength 6, StWaistLen is 28 and dRadius about 4.456.
        StWaistLen = gdFWaistLength + gdBWaistLength

        StWaistLen = StWaistLen * 2
        dRadius = StWaistLen / (2 * 3.14159265358979)
        ' Both shared waist lengths are overwritten with a quarter of StWaistLen, 7 in that
        ' example, so later readers see equal front and back values.
        gdFWaistLength = StWaistLen / 4
        gdBWaistLength = StWaistLen / 4

        ' The three inner points lie on the circle of radius dRadius about (nFinLength,
        ' nFinLength), at its left, bottom and right, so the waist arc is a half circle.
        dpP0.X = nFinLength - dRadius
        dpP0.Y = nFinLength
        dpP1.X = nFinLength
        dpP1.Y = nFinLength - dRadius
        dpP2.X = nFinLength + dRadius
        dpP2.Y = nFinLength

        AddArcBP(dpP0, dpP1, dpP2)

        ' The right-hand edge runs FinLength + RaiseWaist outward from the inner arc. Closures 1,
        ' 2, 7 and 13 add a strip FExtension high; closure 8 makes it FExtension + 1 high with a
        ' second centre-front line at FExtension.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                DrawCF(dpP0, dpP1)
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength + FExtension
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength + FExtension
                AddLineBP(dpP0, dpP1)
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength + FExtension
                dpP1.X = nFinLength + dRadius
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP0.Y = nFinLength + FExtension
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)
            Case 8
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                DrawCF(dpP0, dpP1)
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength + FExtension + 1
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength + FExtension + 1
                AddLineBP(dpP0, dpP1)
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength + FExtension + 1
                dpP1.X = nFinLength + dRadius
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP0.Y = nFinLength + FExtension + 1
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength + FExtension
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength + FExtension
                DrawCF(dpP0, dpP1)
            Case Else
                dpP0.X = nFinLength + dRadius
                dpP0.Y = nFinLength
                dpP1.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        ' Back closures 3 and 4 add the same kind of strip, BExtension high, on the left-hand
        ' edge; others draw only the edge.
        Select Case udtStyle.BClosure
            Case 3, 4
                dpP0.X = nFinLength - dRadius
                dpP0.Y = nFinLength
                dpP1.X = nFinLength - dRadius - udtSetting.FinLength - udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                DrawCF(dpP0, dpP1)
                dpP0.X = nFinLength - dRadius
                dpP0.Y = nFinLength + BExtension
                dpP1.X = nFinLength - (dRadius + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP1.Y = nFinLength + BExtension
                AddLineBP(dpP0, dpP1)
                dpP0.X = nFinLength - dRadius
                dpP0.Y = nFinLength + BExtension
                dpP1.X = nFinLength - dRadius
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = nFinLength - (dRadius + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP0.Y = nFinLength + BExtension
                dpP1.X = nFinLength - (dRadius + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = nFinLength - dRadius
                dpP0.Y = nFinLength
                dpP1.X = nFinLength - dRadius - udtSetting.FinLength - udtSetting.RaiseWaist
                dpP1.Y = nFinLength
                AddLineBP(dpP0, dpP1)
        End Select


        ' The outer hem arc has radius dRadius + FinLength + RaiseWaist about the same centre, so
        ' the peplum is FinLength + RaiseWaist deep all round.
        dpP0.X = nFinLength - dRadius - udtSetting.FinLength - udtSetting.RaiseWaist
        dpP0.Y = nFinLength
        dpP1.X = nFinLength
        dpP1.Y = nFinLength - dRadius - udtSetting.FinLength - udtSetting.RaiseWaist
        dpP2.X = nFinLength + dRadius + udtSetting.FinLength + udtSetting.RaiseWaist
        dpP2.Y = nFinLength

        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = nFinLength + 5
        dpP0.Y = nFinLength - 5
        gsPieceName = "Peplum Front and Back"
        DrawText(dpP0, 131)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        ' The separation offset uses FHip from the shared field and twice FinLength.
        dpP0.X = -(FHip * 2)
        dpP0.Y = -(udtSetting.FinLength * 2)
        SeparatePieces(131, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a petal front peplum on layer 131: the side is shaped as in the straight peplum, and
    ''' the front edge is one arc from the waist at the extension to the side hem, with no separate
    ''' hem line. It takes no parameters and reads FSideWaist, FHip and FWaist from the shared
    ''' fields.
    ''' </summary>
    Friend Sub PetalPeplumFront()
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' Closures 11 and 12 drop the extension, so the waist and the petal arc start at X = 0.
        If udtStyle.UClosure = 12 Or udtStyle.UClosure = 11 Then FExtension = 0
        FrontFinLength = -udtSetting.FinLength

        HemAllowance = udtSetting.SeamAll

        FWDart = FHip - 0.75 - FWaist
        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth
        FSideWaist.X = -gdFWaistLength
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideHip1.X = FSideHip.X
        FSideHip1.Y = FrontFinLength + 0.25
        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength

        dpP0.X = FExtension
        dpP0.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, FSideWaist)
        If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
            If FSideWaist.X < FSideHem.X Then
                AddLineBP(FSideWaist, FSideHip)
            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                AddArcBP(FSideWaist, FSideHip1, FSideHem)
            End If
        ElseIf udtSetting.FinLength <= udtSetting.HipDepth Then
            AddArcBP(FSideWaist, FSideHip1, FSideHem)
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP0, FSideHip)
            AddLineBP(FSideHip, FSideHem)
        End If
        dpP0.X = FExtension
        dpP0.Y = udtSetting.RaiseWaist
        ' The petal arc passes through Y = -0.25 near the waist; for peplums no longer than hip
        ' depth its middle point also moves 0.1 toward the side.
        If udtSetting.FinLength <= udtSetting.HipDepth Then
            dpP1.X = FExtension - 0.1
            dpP1.Y = -0.25
        Else
            dpP1.X = FExtension
            dpP1.Y = -0.25
        End If
        AddArcBP(dpP0, dpP1, FSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, 131)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(131, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a graduated front peplum on layer 131 whose side hangs 2.5 longer than centre front,
    ''' with a minimum length one unit past hip depth.
    ''' </summary>
    Friend Sub GraduatedPeplumFront(FSideWaist As Point2d, FHip As Double)
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)
        ' Short settings are raised to HipDepth + 1: with HipDepth 8 and FinLength 6 the
        ' centre-front hem sits at -9 and the side hem at -11.5; otherwise GetSkirtFinLength
        ' supplies the lengths.
        If udtSetting.FinLength < udtSetting.HipDepth + 1 Then
            FrontFinLength = -(udtSetting.HipDepth + 1)
        Else
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        End If
        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth
        HemAllowance = udtSetting.SeamAll
        FUDartPoint.X = 0

        FSideWaist.X = -gdFWaistLength
        FSideWaist.Y = udtSetting.RaiseWaist
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideHip1.X = -FHip
        FSideHip1.Y = -(udtSetting.HipDepth - 0.25)
        FSideHem.X = -FHip
        FSideHem.Y = (FrontFinLength) - 2.5

        ' The extension is drawn with the final FrontFinLength, after the minimum-length rule has
        ' been applied.
        PeplumFrontExtension(FrontFinLength, FExtension)
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, FSideWaist)
        ' Unlike the straight peplum, the side always reaches the hip point first, by line or arc
        ' through FSideHip1, then runs straight to the lower side hem.
        If FSideWaist.X < FSideHem.X Then
            AddLineBP(FSideWaist, FSideHip)
        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
            AddLineBP(FSideWaist, FSideHip)
        Else
            AddArcBP(FSideWaist, FSideHip1, FSideHip)
        End If
        AddLineBP(FSideHip, FSideHem)
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = -0.25
        dpP1.Y = FrontFinLength

        AddArcBP(dpP0, dpP1, FSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, 131)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(131, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the graduated back on layer 132. It reuses the shared FrontFinLength for its length,
    ''' drops the side hem 2.5 and the centre back 5 below it, and extends the piece 6 beyond centre
    ''' back with three marking lines and a tagged centre-back line.
    ''' </summary>
    Friend Sub GraduatedPeplumBack(BSideWaist As Point2d, BHip As Double)
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' The same minimum applies as at the front: with HipDepth 8 and FinLength 6 the side hem
        ' is at -11.5 and the centre-back hem at -14.
        If udtSetting.FinLength < udtSetting.HipDepth + 1 Then
            FrontFinLength = -(udtSetting.HipDepth + 1)
        Else
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        End If
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        HemAllowance = udtSetting.SeamAll

        If udtStyle.BeltedBack Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth
        BWDart = BHip - 0.75 - BWaist

        BSideWaist.X = -(gdBodyWidth - gdBWaistLength)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BSideHip1.X = BSideHip.X
        BSideHip1.Y = BSideHip.Y + 0.25
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = FrontFinLength - 2.5

        dpP0.X = -gdBodyWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -gdBodyWidth
        dpP1.Y = FrontFinLength - 5

        DrawMarkings(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + 2)
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth + 2)
        dpP1.Y = FrontFinLength - 5

        DrawMarkings(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + 4)
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth + 4)
        dpP1.Y = FrontFinLength - 5

        DrawMarkings(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + 6)
        dpP0.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
        dpP1.X = -(gdBodyWidth + 6)
        dpP1.Y = (FrontFinLength) - 5 - udtSetting.SeamAll

        DrawCB(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' The top and bottom edges of the 6-wide extension join the outer line to centre back at
        ' the hem and waist.
        dpP0.X = -(gdBodyWidth + 6)
        dpP0.Y = (FrontFinLength) - 5
        dpP1.X = -gdBodyWidth
        dpP1.Y = (FrontFinLength) - 5

        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth + 6)
        dpP1.Y = udtSetting.RaiseWaist

        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = udtSetting.RaiseWaist

        AddLineBP(dpP0, BSideWaist)

        ' A side waist further from centre back than the hip gets a line to the hip; otherwise an
        ' arc through BSideHip1, which here sits 0.25 off the hip in Y.
        If BSideWaist.X > BSideHip1.X Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            AddArcBP(BSideWaist, BSideHip1, BSideHip)
        End If

        AddLineBP(BSideHip, BSideHem)

        ' The hem arc leaves centre back through a point 0.25 toward the side and ends at the side
        ' hem, which sits 2.5 higher.
        dpP0.X = -gdBodyWidth
        dpP0.Y = (FrontFinLength) - 5
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = (FrontFinLength) - 5

        AddArcBP(dpP0, dpP1, BSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        DrawText(dpP0, 132)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = -FHip
                dpP0.Y = -8
            Case Else
                dpP0.X = -FHip
                dpP0.Y = -4
        End Select

        SeparatePieces(132, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a single knife-pleated rectangle on layer 108, labelled Front/Back and Cut 2, sized
    ''' from the combined front and back waist plus pleat intake, with pleat centres and legs marked
    ''' across it.
    ''' </summary>
    Friend Sub PeplumKnifePleatedSkirt()
        Dim dDepth, dPWidth, dAdditionalPleatWidth As Double
        Dim i, nPleats As Integer
        Dim dPleatOffset, nWaistLength, TotalWidth As Double
        Dim DivisionPt As Point2d

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        GetExtensions(FExtension, BExtension)
        nWaistLength = gdFWaistLength + gdBWaistLength
        ' The piece height is FinLength plus RaiseWaist, measured up from Y = 0.
        dDepth = udtSetting.FinLength + udtSetting.RaiseWaist
        ' The Double result is converted to Integer with VB's round-half-to-even, so 8 pleats give
        ' 3 while 5 pleats give 1.5, stored as 2.
        nPleats = udtStyle.NumPleats / 2 - 1 'Becomes number of full size pleats in each Front or Back.
        dPWidth = udtSetting.PleatWidth
        dAdditionalPleatWidth = nWaistLength / (nPleats + 1)
        ' Width is the waist plus one pleat width per pleat section, less 1; a waist of 30, 3
        ' pleats and PleatWidth 1 give 30 + 4 - 1 = 33.
        TotalWidth = nWaistLength + (nPleats + 1) * dPWidth - 1
        ' Closures 1, 2 and 7 add an extension strip beyond the right edge with a centre-front
        ' line on that edge; 3 and 15 draw only the edge; 4, 5, 6 and other values leave the right
        ' edge undrawn.
        Select Case udtStyle.UClosure
            Case 1, 2, 7
                dpP0.X = TotalWidth
                dpP0.Y = dDepth
                dpP1.X = TotalWidth + FExtension
                dpP1.Y = dDepth
                AddLineBP(dpP0, dpP1)
                dpP0.X = TotalWidth + FExtension
                dpP0.Y = 0
                dpP1.X = TotalWidth + FExtension
                dpP1.Y = dDepth
                AddLineBP(dpP0, dpP1)
                dpP0.X = TotalWidth
                dpP0.Y = 0
                dpP1.X = TotalWidth + FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = TotalWidth
                dpP0.Y = dDepth
                dpP1.X = TotalWidth
                dpP1.Y = 0
                DrawCF(dpP0, dpP1)
            Case 3, 15
                dpP0.X = TotalWidth
                dpP0.Y = dDepth
                dpP1.X = TotalWidth
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case 4
            Case 5
            Case 6
        End Select
        dpP0.X = 0
        dpP0.Y = dDepth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dDepth
        dpP1.X = TotalWidth
        dpP1.Y = dDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = TotalWidth
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Half-pleat legs sit PleatWidth / 2 inside each short edge.
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = 0
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = dDepth
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = TotalWidth - udtSetting.PleatWidth / 2
        dpP0.Y = dDepth
        dpP1.X = TotalWidth - udtSetting.PleatWidth / 2
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        ' The first pleat centre sits at TotalWidth / (nPleats + 1), and each later one sits a
        ' further TotalWidth / (nPleats + 1) along. With 21 and 3 pleats the centres are 5.25,
        ' 10.5 and 15.75. When nPleats is 0 the loop does not run.
        DivisionPt.X = TotalWidth / (nPleats + 1)
        DivisionPt.Y = dDepth
        For i = 1 To nPleats
            ' dPleatOffset starts at zero because VB initialises local Doubles, so the first pleat
            ' lands on DivisionPt.X.
            dpP0.X = DivisionPt.X + dPleatOffset
            dpP0.Y = dDepth
            dpP1.X = DivisionPt.X + dPleatOffset
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = DivisionPt.X - udtSetting.PleatWidth / 2 + dPleatOffset
            dpP0.Y = dDepth
            dpP1.X = DivisionPt.X - udtSetting.PleatWidth / 2 + dPleatOffset
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            dpP0.X = DivisionPt.X + udtSetting.PleatWidth / 2 + dPleatOffset
            dpP0.Y = dDepth
            dpP1.X = DivisionPt.X + udtSetting.PleatWidth / 2 + dPleatOffset
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)

            dPleatOffset = dPleatOffset + (TotalWidth / (nPleats + 1))
        Next i

        ' Seams are added here without testing SeamAll, unlike the other pieces.
        AddSeams(108, colLFront, True)

        dpP0.X = 10
        dpP0.Y = (dDepth) - 2
        gsPieceName = "Front/Back"
        DrawStyleText(dpP0, 108)
        dpP0.Y = dpP0.Y - 3
        gsPieceName = "Cut 2"
        DrawTextToAngle(dpP0, 0)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = -TotalWidth
                dpP0.Y = -(dDepth + 8)
            Case Else
                dpP0.X = -TotalWidth
                dpP0.Y = -(dDepth + 5)
        End Select

        SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the centre-front edge of a front peplum between RaiseWaist and the given
    ''' FrontFinLength; the parameters shadow the module fields, so the caller's current values are
    ''' what get used.
    ''' </summary>
    Friend Sub PeplumFrontExtension(FrontFinLength As Double, FExtension As Double)
        ' Split overrides every closure with one slanted edge from (-2, FrontFinLength) up to
        ' centre front at the waist.
        Select Case udtStyleText.PeplumStyle
            Case "Split"
                dpP0.X = -2
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
            Case Else
                Select Case udtStyle.UClosure
                    ' Closures 0 and 5 draw only a centre-front line extended by SeamAll at each
                    ' end; 8 a triple-width extension; 1, 2, 7, 13 and 14 a single-width one; 3,
                    ' 11, 12 and 15 a plain edge; any other value draws nothing.
                    Case 0, 5
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - udtSetting.SeamAll
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                    Case 8
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension * 3
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension * 3
                        dpP1.Y = FrontFinLength
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension * 3
                        dpP1.Y = udtSetting.RaiseWaist
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension * 3
                        dpP1.Y = FrontFinLength
                        AddLineBP(dpP0, dpP1)
                    Case 1, 2, 7, 13, 14
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension
                        dpP1.Y = FrontFinLength
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.RaiseWaist
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.RaiseWaist
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension
                        dpP1.Y = FrontFinLength
                        AddLineBP(dpP0, dpP1)
                    Case 3, 12, 11, 15
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = udtSetting.RaiseWaist
                        AddLineBP(dpP0, dpP1)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws the centre-back edge of a back peplum between RaiseWaist and the given length. It
    ''' first refreshes the shared HemAllowance through GetHemAllowance, replacing the seam
    ''' allowance the caller stored there.
    ''' </summary>
    Friend Sub PeplumBackExtension(BackFinLength As Double, BExtension As Double)
        GetHemAllowance(HemAllowance)
        Select Case udtStyle.BClosure
            Case 1, 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
            ' Closures 3 and 16 add a strip BExtension wide beyond centre back with its own
            ' hemline and, when SeamAll is set, hem seam marks HemAllowance deep reaching SeamAll
            ' past the strip.
            Case 3, 16
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist
                DrawCF(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = BackFinLength
                DrawHemline(dpP0, dpP1)

                If udtSetting.SeamAll > 0 Then
                    dpP0.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll)
                    dpP0.Y = BackFinLength - HemAllowance
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = BackFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll)
                    dpP0.Y = BackFinLength
                    dpP1.X = -(gdBodyWidth + BExtension + udtSetting.SeamAll)
                    dpP1.Y = BackFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                End If

            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front belt or midriff on layer 144 as a four-sided piece from centre front: the
    ''' top edge dTorsoWaist long at Y = dTorsoRise and the bottom edge dTorsoStWaistLen long at Y =
    ''' 0. Gathered, pleated and cummerbund midriffs widen or heighten it and add pleat marks.
    ''' </summary>
    Friend Sub BeltFront()
        Dim dTorsoRise, dTorsoWaist, dTorsoStWaistLen As Double

        Dim nPCount = 0
        Dim pt0, pt1 As Point2d
        Dim dPStart As Double
        Dim dCalcPleat, dTopWaistLen, dBottomWaistLen As Double

        gActiveCAD.SetLayer(-1, 144)
        gActiveCAD.SetColor(-1, colFBelt)
        GetExtensions(FExtension, BExtension)

        ' Garment types 3 and 5 take their height from RaiseWaist; others use the belt width.
        Select Case giGarmentType
            Case 3, 5
                dTorsoRise = udtSetting.RaiseWaist
            Case Else
                dTorsoRise = udtSetting.BeltWidth
        End Select

        ' The top width is the empire waist length the bodice routine stored; the bottom uses it
        ' too for WaistFit 2, otherwise the stitched waist gdFWaistLength.
        dTorsoWaist = gdEmpireFWaistLength

        If udtStyle.WaistFit = 2 Then
            dTorsoStWaistLen = dTorsoWaist
        Else
            dTorsoStWaistLen = gdFWaistLength
        End If

        ' Gathered multiplies the bottom by the gather ratio and makes the top match. Pleated adds
        ' four pleat widths to both, e.g. 7 + 4 × 1 = 11. Cummerbund takes the rise as its pleat
        ' count and adds one pleat width per pleat to the height, so a rise of 3 with PleatWidth 1
        ' becomes 6.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                dTorsoStWaistLen = dTorsoStWaistLen * udtSetting.RuffleGathers
                dTorsoWaist = dTorsoStWaistLen
            Case "Pleated"
                nPCount = 4
                dPStart = udtSetting.PleatWidth
                dTorsoStWaistLen = dTorsoStWaistLen + (nPCount * udtSetting.PleatWidth)
                dTorsoWaist = gdFWaistLength + (nPCount * udtSetting.PleatWidth)
            Case "Cummerbund"
                nPCount = dTorsoRise
                dPStart = udtSetting.PleatWidth
                dTorsoRise = dTorsoRise + (udtSetting.PleatWidth * nPCount)
        End Select

        ' Closure 8 triples the extension before the strip is drawn.
        If udtStyle.UClosure = 8 Then FExtension = FExtension * 3
        dpP0.X = 0
        dpP0.Y = 0
        pt0.X = 0
        pt0.Y = dTorsoRise

        Select Case udtStyle.UClosure
            Case 1, 2, 7, 8, 13, 14
                DrawCF(dpP0, pt0)
                dpP0.X = FExtension
                dpP0.Y = pt0.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = pt0.Y
                dpP1.X = FExtension
                dpP1.Y = pt0.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case 3, 15
                AddLineBP(dpP0, pt0)
            Case Else
                ' Garment type 5 gets a plain edge; others get a centre-front line whose handle is
                ' passed to SetMirrorLineXData, plus a second one extended by SeamAll when seams
                ' are on.
                Select Case giGarmentType
                    Case 5
                        AddLineBP(dpP0, pt0)
                    Case Else
                        DrawCF(dpP0, pt0)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = pt0.X
                    dpP0.Y = pt0.Y + udtSetting.SeamAll
                    dpP1.X = pt0.X
                    dpP1.Y = -udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                End If
        End Select

        ' The side edge slopes from (-dTorsoWaist, dTorsoRise) at the top to (-dTorsoStWaistLen,
        ' 0) at the bottom.
        dpP1.X = -dTorsoWaist
        dpP1.Y = dTorsoRise
        AddLineBP(pt0, dpP1)
        dpP0.X = -dTorsoWaist
        dpP0.Y = dTorsoRise
        dpP1.X = -dTorsoStWaistLen
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dTorsoStWaistLen
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Cummerbund pleats are horizontal: rows are spaced dTorsoRise / (nPCount + 1), 6 / 4 =
        ' 1.5 in the example, and each centre and leg runs from the extension to where FindInt
        ' meets the sloped side.
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dTopWaistLen = dTorsoWaist
                dBottomWaistLen = dTorsoStWaistLen
                dpP2.X = -dTopWaistLen
                dpP2.Y = dTorsoRise
                dpP3.X = -dBottomWaistLen
                dpP3.Y = 0
                pt1.Y = dTorsoRise / (nPCount + 1)
                pt1.X = 0
                For i As Integer = 1 To nPCount
                    dpP0.X = FExtension
                    dpP0.Y = pt1.Y + dCalcPleat
                    dpP1.X = -dTopWaistLen
                    dpP1.Y = pt1.Y + dCalcPleat
                    FindInt(dpP0, dpP1, dpP2, dpP3, Int1)

                    DrawPleatCenter(dpP0, Int1)
                    dpP0.X = FExtension
                    dpP0.Y = pt1.Y - (udtSetting.PleatWidth / 2) + dCalcPleat
                    dpP1.X = -dTopWaistLen
                    dpP1.Y = pt1.Y - (udtSetting.PleatWidth / 2) + dCalcPleat
                    FindInt(dpP0, dpP1, dpP2, dpP3, Int1)

                    DrawDartLeg(dpP0, Int1)
                    dpP0.X = FExtension
                    dpP0.Y = pt1.Y + (udtSetting.PleatWidth / 2) + dCalcPleat
                    dpP1.X = -dTopWaistLen
                    dpP1.Y = pt1.Y + (udtSetting.PleatWidth / 2) + dCalcPleat
                    FindInt(dpP0, dpP1, dpP2, dpP3, Int1)

                    DrawDartLeg(dpP0, Int1)
                    dCalcPleat = dCalcPleat + (dTorsoRise / (nPCount + 1))
                Next i
            ' Pressed pleats are vertical: the first centre is 1.5 pleat widths from centre front
            ' and each next one a fifth of the bottom length further; with PleatWidth 1 and a
            ' bottom of 11 they sit at -1.5, -3.7, -5.9 and -8.1.
            Case "Pleated"
                pt1.X = -((dPStart * 1.5))
                pt1.Y = dTorsoRise
                For i As Integer = 1 To nPCount
                    dpP0.X = pt1.X - dCalcPleat
                    dpP0.Y = dTorsoRise
                    dpP1.X = pt1.X - dCalcPleat
                    dpP1.Y = 0
                    DrawPleatCenter(dpP0, dpP1)
                    dpP0.X = pt1.X - (dPStart / 2) - dCalcPleat
                    dpP0.Y = dTorsoRise
                    dpP1.X = pt1.X - (dPStart / 2) - dCalcPleat
                    dpP1.Y = 0
                    DrawDartLeg(dpP0, dpP1)
                    dpP0.X = pt1.X + (dPStart / 2) - dCalcPleat
                    dpP0.Y = dTorsoRise
                    dpP1.X = pt1.X + (dPStart / 2) - dCalcPleat
                    dpP1.Y = 0
                    DrawDartLeg(dpP0, dpP1)
                    dCalcPleat = dCalcPleat + (dTorsoStWaistLen / (nPCount + 1))
                Next i
        End Select

        Select Case giGarmentType
            Case 3, 5
                gsPieceName = "Midriff Front"
            Case Else
                gsPieceName = "Belt Front"
        End Select
        ' The label sits at the piece's middle, and the piece is separated by minus its rise in Y.
        dpP0.X = -(dTorsoWaist / 2)
        dpP0.Y = dTorsoRise / 2
        DrawText(dpP0, 144)
        If udtSetting.SeamAll > 0 Then AddSeams(144, colFBelt, True)
        dpP0.X = 0
        dpP0.Y = -dTorsoRise
        SeparatePieces(144, dpP0)
    End Sub
    ''' <summary>
    ''' Back belt or midriff on layer 145, built like BeltFront but measured from centre back at
    ''' -gdBodyWidth toward the side, using gdEmpireBWaistLength and gdBWaistLength.
    ''' </summary>
    Friend Sub BeltBack()
        Dim dTorsoRise, dTorsoWaist, dTorsoStWaistLen As Double

        Dim nPCount = 0
        Dim pt1 As Point2d
        Dim dPStart As Double
        Dim dCalcPleat, dTopWaistLen, dBottomWaistLen As Double

        gActiveCAD.SetLayer(-1, 145)
        gActiveCAD.SetColor(-1, colBPeplum)
        GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case 3, 5
                dTorsoRise = udtSetting.RaiseWaist
            Case Else
                dTorsoRise = udtSetting.BeltWidth
        End Select
        dTorsoWaist = gdEmpireBWaistLength

        If udtStyle.WaistFit = 2 Then
            dTorsoStWaistLen = dTorsoWaist
        Else
            dTorsoStWaistLen = gdBWaistLength
        End If

        ' Midriff styles change the sizes as in BeltFront; here the gathered case scales the
        ' empire length dTorsoWaist.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                dTorsoStWaistLen = dTorsoWaist * udtSetting.RuffleGathers
                dTorsoWaist = dTorsoStWaistLen
            Case "Pleated"
                nPCount = 4
                dPStart = udtSetting.PleatWidth
                dTorsoStWaistLen = dTorsoStWaistLen + (nPCount * udtSetting.PleatWidth)
                dTorsoWaist = gdBWaistLength + (nPCount * udtSetting.PleatWidth)
            Case "Cummerbund"
                nPCount = dTorsoRise
                dPStart = udtSetting.PleatWidth
                dTorsoRise = dTorsoRise + (udtSetting.PleatWidth * nPCount)
        End Select

        ' Closures 1, 2, 3 and 16 add a BExtension strip beyond centre back with a centre-back
        ' line extended SeamAll at both ends; otherwise garment type 5 gets a plain edge and the
        ' rest a centre-back line passed to SetMirrorLineXData.
        Select Case udtStyle.BClosure
            Case 1, 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = -udtSetting.SeamAll
                dpP1.X = -gdBodyWidth
                dpP1.Y = dTorsoRise + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = dTorsoRise
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = dTorsoRise
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = dTorsoRise
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case 3, 16
                dpP0.X = -gdBodyWidth
                dpP0.Y = -udtSetting.SeamAll
                dpP1.X = -gdBodyWidth
                dpP1.Y = dTorsoRise + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = dTorsoRise
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = dTorsoRise
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = dTorsoRise
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case Else
                Select Case giGarmentType
                    Case 5
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = dTorsoRise
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = dTorsoRise + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)

                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = dTorsoRise
        dpP1.X = -(gdBodyWidth - dTorsoWaist)
        dpP1.Y = dTorsoRise
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - dTorsoWaist)
        dpP0.Y = dTorsoRise
        dpP1.X = -(gdBodyWidth - dTorsoStWaistLen)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth - dTorsoStWaistLen)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Cummerbund rows run from the outer edge of the extension at -(gdBodyWidth + BExtension)
        ' to where FindInt meets the sloped side.
        If udtStyleText.MidriffStyle = "Cummerbund" Then
            dTopWaistLen = dTorsoWaist
            dBottomWaistLen = dTorsoStWaistLen
            dpP2.X = -(gdBodyWidth - dTopWaistLen)
            dpP2.Y = dTorsoRise
            dpP3.X = -(gdBodyWidth - dBottomWaistLen)
            dpP3.Y = 0
            pt1.Y = dTorsoRise / (nPCount + 1)
            pt1.X = 0
            For i As Integer = 1 To nPCount

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = pt1.Y + dCalcPleat
                dpP1.X = -(gdBodyWidth - dTopWaistLen)
                dpP1.Y = pt1.Y + dCalcPleat
                FindInt(dpP0, dpP1, dpP2, dpP3, Int1)

                DrawPleatCenter(dpP0, Int1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = pt1.Y - (udtSetting.PleatWidth / 2) + dCalcPleat
                dpP1.X = -(gdBodyWidth - dTopWaistLen)
                dpP1.Y = pt1.Y - (udtSetting.PleatWidth / 2) + dCalcPleat
                FindInt(dpP0, dpP1, dpP2, dpP3, Int1)
                DrawDartLeg(dpP0, Int1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = pt1.Y + (udtSetting.PleatWidth / 2) + dCalcPleat
                dpP1.X = -(gdBodyWidth - dTopWaistLen)
                dpP1.Y = pt1.Y + (udtSetting.PleatWidth / 2) + dCalcPleat
                FindInt(dpP0, dpP1, dpP2, dpP3, Int1)
                DrawDartLeg(dpP0, Int1)
                dCalcPleat = dCalcPleat + (dTorsoRise / (nPCount + 1))
            Next i
        ElseIf udtStyleText.MidriffStyle = "Pleated" Then
            ' Back pleats start 1.5 pleat widths from centre back and step toward the side by a
            ' fifth of the bottom length.
            pt1.X = -(gdBodyWidth - (dPStart * 1.5))
            pt1.Y = dTorsoRise
            For i As Integer = 1 To nPCount
                dpP0.X = pt1.X + dCalcPleat
                dpP0.Y = dTorsoRise
                dpP1.X = pt1.X + dCalcPleat
                dpP1.Y = 0
                DrawPleatCenter(dpP0, dpP1)
                dpP0.X = pt1.X - (dPStart / 2) + dCalcPleat
                dpP0.Y = dTorsoRise
                dpP1.X = pt1.X - (dPStart / 2) + dCalcPleat
                dpP1.Y = 0
                DrawDartLeg(dpP0, dpP1)
                dpP0.X = pt1.X + (dPStart / 2) + dCalcPleat
                dpP0.Y = dTorsoRise
                dpP1.X = pt1.X + (dPStart / 2) + dCalcPleat
                dpP1.Y = 0
                DrawDartLeg(dpP0, dpP1)
                dCalcPleat = dCalcPleat + (dTorsoStWaistLen / (nPCount + 1))
            Next i
        End If

        Select Case giGarmentType
            Case 3, 5
                gsPieceName = "Midriff Back"
            Case Else
                gsPieceName = "Belt Back"
        End Select
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = dTorsoRise / 2
        DrawText(dpP0, 145)
        If udtSetting.SeamAll > 0 Then AddSeams(145, colBPeplum, True)
        ' Gathered and pleated midriffs are offset by their top width plus 2; others reuse
        ' gdBackXOffset from the back bodice routine.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered", "Pleated"
                dpP0.X = -(dTorsoWaist + 2)
                dpP0.Y = -dTorsoRise
                SeparatePieces(145, dpP0)
            Case Else
                dpP0.X = gdBackXOffset
                dpP0.Y = -dTorsoRise
                SeparatePieces(145, dpP0)
        End Select
    End Sub
    ''' <summary>
    ''' Draws tails on layer 131 as one piece joining front and back waists: a centre-back line with
    ''' a pleat extension, a side dart where the two waists meet, and a hem that runs from centre
    ''' back to a curved front edge.
    ''' </summary>
    Friend Sub TailCoatPeplum()
        Dim dRaiseWaist As Double

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' Neckline 13 removes the front extension, so the front waist starts at X = 0.
        If udtStyle.FNeckline = 13 Then FExtension = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        FrontFinLength = -udtSetting.FinLength
        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        dRaiseWaist = udtSetting.RaiseWaist
        ' The side-waist fields filled by GetFrontSideWaist and GetBackSideWaist are replaced by
        ' gdFrontWaist and gdBackWaist at the RaiseWaist level.
        FSideWaist.X = -gdFrontWaist
        FSideWaist.Y = dRaiseWaist
        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength

        BSideWaist.X = -(gdBodyWidth - gdBackWaist)
        BSideWaist.Y = dRaiseWaist
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        CfWaistPt.X = FExtension
        CfWaistPt.Y = FSideWaist.Y

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BSideWaist.Y

        CfHem.X = 0
        CfHem.Y = FrontFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)
        AddLineBP(CfWaistPt, FSideWaist)
        DrawCB(CbWaistPt, CbHem)

        ' Beyond centre back the piece extends two pleat widths, with the pleat centre one width
        ' out.
        dpP0.X = CbWaistPt.X - (udtSetting.PleatWidth * 2)
        dpP0.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, dpP0)

        dpP1.X = CbHem.X - (udtSetting.PleatWidth * 2)
        dpP1.Y = CbHem.Y
        AddLineBP(dpP0, dpP1)
        AddLineBP(CbHem, dpP1)

        dpP0.X = CbWaistPt.X - udtSetting.PleatWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = CbHem.X - udtSetting.PleatWidth
        dpP1.Y = CbHem.Y
        DrawPleatCenter(dpP0, dpP1)

        ' The side dart's point is the midpoint of the two side waists moved LBDartLength down,
        ' and both legs run to it from the waist points.
        LocateMid(FSideWaist, BSideWaist, P0)

        dpP0.X = P0.X
        dpP0.Y = P0.Y - udtSetting.LBDartLength
        DrawDartLeg(FSideWaist, dpP0)
        DrawDartLeg(BSideWaist, dpP0)
        AddLineBP(FSideWaist, BSideWaist)
        AddLineBP(CbWaistPt, BSideWaist)

        ' P0 and P1 sit a third of the centre-back-to-side hem distance in from each end, so a hem
        ' of 9 puts them 3 from each end; P1 is then raised to 1 above the side hem.
        LegLength = LINELENGTH(CbHem, BSideHem)
        Locate(CbHem, BSideHem, LegLength / 3, P0)
        Locate(BSideHem, CbHem, LegLength / 3, P1)

        P1.Y = BSideHem.Y + 1

        dpP0.X = P0.X + 0.25
        dpP0.Y = CbHem.Y
        LocatePtArc(P1, dpP0, P0, -0.25, P2)
        ' The front edge is an arc from the front waist through a point 0.05 toward the side and 1
        ' below the waist, ending at P1.
        P2.X = CfWaistPt.X - 0.05
        P2.Y = CfWaistPt.Y - 1

        AddLineBP(CbHem, P0)
        AddArcBP(P0, dpP0, P1)
        AddArcBP(CfWaistPt, P2, P1)

        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        dpP0.X = -FHip
        dpP0.Y = -4
        SeparatePieces(132, dpP0)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Tails"
        DrawText(dpP0, 131)

        ' When either belt is on, the offset also drops by the belt width.
        If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
            dpP0.X = 0
            dpP0.Y = -(4 + udtSetting.BeltWidth)
        Else
            dpP0.X = 0
            dpP0.Y = -4
        End If

        SeparatePieces(131, dpP0)
    End Sub
    ''' <summary>
    ''' Draws a front belt on layer 144 one BeltWidth deep below the given FrontFinLength, from
    ''' centre front out to the empire waist length; FWaistStyle 2 raises centre front by 1 and
    ''' curves the top edge.
    ''' </summary>
    Friend Sub SariBeltFront(FrontFinLength As Double)
        Dim pt0, pt1, pt2, pt3 As New Point2d

        gActiveCAD.SetLayer(-1, 144)
        gActiveCAD.SetColor(-1, colFBelt)
        GetExtensions(FExtension, BExtension)
        If udtStyle.UClosure = 8 Then FExtension = FExtension * 3

        pt0.X = 0
        pt0.Y = FrontFinLength

        pt1.X = 0
        pt1.Y = FrontFinLength - udtSetting.BeltWidth

        pt2.X = -gdEmpireFWaistLength
        pt2.Y = pt0.Y

        pt3.X = -gdEmpireFWaistLen
        pt3.Y = pt1.Y

        ' The raise comes after pt2 copied pt0's Y, so only centre front moves: a FrontFinLength
        ' of 10 puts pt0 at 11 and pt2 at 10.
        Select Case udtStyle.FWaistStyle
            Case 2
                pt0.Y = pt0.Y + 1
        End Select

        Select Case udtStyle.UClosure
            Case 1, 2, 7, 8, 13, 14
                DrawCF(pt0, pt1)
                dpP0.X = FExtension
                dpP0.Y = pt0.Y
                dpP1.X = FExtension
                dpP1.Y = pt1.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = pt0.Y
                dpP1.X = FExtension
                dpP1.Y = pt0.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = FExtension
                dpP1.Y = pt1.Y
                AddLineBP(pt1, dpP1)
            Case 3, 15
                AddLineBP(pt0, pt1)
            Case Else
                DrawCF(pt0, pt1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = pt0.X
                    dpP0.Y = pt0.Y + udtSetting.SeamAll
                    dpP1.X = pt0.X
                    dpP1.Y = pt1.Y - udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                End If
        End Select
        ' Style 2 runs the top edge straight from the side to the empire right dart's X, then arcs
        ' up to the raised centre front through a point 0.25 beyond that X.
        Select Case udtStyle.FWaistStyle
            Case 2
                dpP1.X = gdpEmpireFRDart.X
                dpP1.Y = pt2.Y
                AddLineBP(pt2, dpP1)
                dpP2.X = dpP1.X + 0.25
                dpP2.Y = dpP1.Y
                AddArcBP(pt0, dpP2, dpP1)
            Case Else
                AddLineBP(pt0, pt2)
        End Select

        AddLineBP(pt2, pt3)
        AddLineBP(pt1, pt3)
        gsPieceName = "Belt Front"
        dpP0.X = pt2.X / 2
        dpP0.Y = pt2.Y - 0.25
        DrawText(dpP0, 144)
        If udtSetting.SeamAll > 0 Then AddSeams(144, colFBelt, True)

        dpP0.X = 0
        dpP0.Y = -3
        SeparatePieces(144, dpP0)
    End Sub
    ''' <summary>
    ''' Back counterpart on layer 145 from centre back toward the side; BWaistStyle 2 raises centre
    ''' back by 1 and curves the top edge from the empire left dart's X, and the piece is offset by
    ''' gdBackXOffset.
    ''' </summary>
    Friend Sub SariBeltBack(BackFinLength As Double)
        Dim pt0, pt1, pt2, pt3 As New Point2d

        gActiveCAD.SetLayer(-1, 145)
        gActiveCAD.SetColor(-1, colBPeplum)

        GetExtensions(FExtension, BExtension)

        pt0.X = -gdBodyWidth
        pt0.Y = BackFinLength

        pt1.X = pt0.X
        pt1.Y = BackFinLength - udtSetting.BeltWidth

        pt2.X = pt0.X + gdEmpireBWaistLength
        pt2.Y = pt0.Y

        pt3.X = pt1.X + gdEmpireBWaistLen
        pt3.Y = pt1.Y

        Select Case udtStyle.BWaistStyle
            Case 2
                pt0.Y = pt0.Y + 1
        End Select

        ' Closures 1 and 2 add a BExtension strip beyond centre back; 3 and 16 draw a plain edge;
        ' others draw a centre-back line extended SeamAll at each end and pass its handle to
        ' SetMirrorLineXData.
        Select Case udtStyle.BClosure
            Case 1, 2
                dpP0.X = pt1.X
                dpP0.Y = pt1.Y - udtSetting.SeamAll
                dpP1.X = pt0.X
                dpP1.Y = pt0.Y + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
                dpP0.X = pt0.X - BExtension
                dpP0.Y = pt0.Y
                dpP1.X = pt0.X - BExtension
                dpP1.Y = pt1.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = pt0.X - BExtension
                dpP1.Y = pt0.Y
                AddLineBP(pt0, dpP1)
                dpP1.X = pt0.X - BExtension
                dpP1.Y = pt1.Y
                AddLineBP(pt1, dpP1)
            Case 3, 16
                AddLineBP(pt0, pt1)
            Case Else
                dpP0.X = pt1.X
                dpP0.Y = pt1.Y - udtSetting.SeamAll
                dpP1.X = pt0.X
                dpP1.Y = pt0.Y + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)

        End Select

        Select Case udtStyle.BWaistStyle
            Case 2
                dpP1.X = gdpEmpireBLDart.X
                dpP1.Y = pt2.Y
                AddLineBP(pt2, dpP1)
                dpP2.X = dpP1.X - 0.25
                dpP2.Y = dpP1.Y
                AddArcBP(pt0, dpP2, dpP1)
            Case Else
                AddLineBP(pt0, pt2)
        End Select

        AddLineBP(pt2, pt3)
        AddLineBP(pt1, pt3)
        gsPieceName = "Belt Back"
        dpP0.X = pt0.X + 3
        dpP0.Y = pt2.Y - 0.25
        DrawText(dpP0, 145)
        If udtSetting.SeamAll > 0 Then AddSeams(145, colBPeplum, True)

        dpP0.X = gdBackXOffset
        dpP0.Y = -3
        SeparatePieces(145, dpP0)
    End Sub
End Module
