''' <summary>
''' Drafts the bodice pieces of an empire-line halter dress on the active CAD drawing. It produces
''' either one front and one back, or an armscye princess version that splits off a side front and a
''' side back. Each front routine reads waist lengths and chest, waist and hip measurements, builds
''' points in this module's private fields and draws on layer 100 (and 102 for the side front). It
''' then picks the back routine from udtStyle.BDarts: 1 gives the princess back, any other value the
''' plain back. The back routines depend on HemAllowance and the global gdFSideseamLength left by
''' the front, so a back must be drafted after a front.
''' </summary>
Friend Module modDressHalters


    Private CfNeckPt As Point2d
    Private CbNeckPt As Point2d
    Private BackFinLength As Double
    Private BArmDepth As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private BExtension As Double
    ''' <summary>
    ''' Receives the status output of FindArcInt in the princess front.
    ''' </summary>
    Private lReturnVal As Long

    Private SideHem As Point2d
    Private BSideHem As Point2d
    Private ArmscyeTop As Point2d
    Private FWaistLen As Double
    Private DartAngle As Double
    Private DartPt As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartAngle As Double
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d

    Private FShHt As Double
    Private FChest As Double
    Private BChest As Double
    Private Cwd As Double
    Private BWDart As Double
    Private BWDart2 As Double
    Private Ff As Double
    Private FSw As Double
    Private Depth As Double
    Private BWaistDart As Double
    Private Chest As Double
    Private FWaist As Double
    Private DartLength As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private DartEnd As Point2d
    Private BustPt As Point2d
    Private FUDartPoint As Point2d
    Private MidPoint As Point2d
    Private LegLength As Double
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private Cb As Double
    Private Fb As Double
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private FrontFinLength As Double
    Private FWDart As Double
    Private FWDart2 As Double
    Private FHip As Double
    Private BHip As Double
    Private dAngle As Double
    Private FArmDepth As Point2d
    Private MidChest As Point2d

    Private Bsw As Double
    Private Blade As Double
    Private Neck As Double
    Private BladeLevel As Double
    Private BShHt As Double
    Private BShLth As Double
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private NewShoulder As Point2d
    Private BShldDiff As Double
    Private BWaist As Double

    Private SideAtArm As Point2d
    Private BustAdj As Double


    ''' <summary>
    ''' Set only by the two front routines, from udtSetting.SeamAll; the back routines read it, so
    ''' they get the value left by the last front draft.
    ''' </summary>
    Private HemAllowance As Double

    Friend Sub DressHalterFront()
        Try

            ' Layer 100 and colUFront stay active for every entity drawn up to the call of the
            ' back routine.
            Call gActiveCAD.SetLayer(-1, 100)
            Call gActiveCAD.SetColor(-1, colUFront)

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            HemAllowance = udtSetting.SeamAll

            ' Armhole depth is 0.44 of udtMeas.Cb below udtMeas.Cf, lowered by Armdrop; e.g. Cb
            ' 16, Cf 15 and Armdrop 0.5 give Y = 15 - 7.04 - 0.5 = 7.46, and X = -FChest.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop


            ' The darts are computed before Blousing is subtracted, so they use the unlowered side
            ' waist; only the drawn side seam and waistline take the drop.
            Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Keeps only 1.5 units of the neck-to-shoulder line from the neck point, and the
            ' armhole curve ends there instead of at the full shoulder.
            Call Locate(gdpFNeckPt, gdpFShldPt, 1.5, NewShoulder)
            Call AddLineBP(gdpFNeckPt, NewShoulder)

            ' FArmDepth is both input and result, so it is replaced by a point 0.5 along the side
            ' seam, then moved 0.5 toward X = 0, because FArmDepth.X starts at -FChest.
            Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            ' The arc's middle point sits 0.25 across and 0.1 up from its start, setting how the
            ' armhole curves from the side seam up to NewShoulder.
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.1

            Call AddArcBP(FArmDepth, dpP1, NewShoulder)
            ' The seam length is stored globally before the back is drafted; both back routines
            ' use it to give the back side seam the same length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Call AddLineBP(FArmDepth, FSideWaist)
            ' The blousing-lowered side waist is published before EmpireFrontWaistline runs.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            Call EmpireFrontWaistline()

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = FArmDepth.Y - 2

            ' gsPieceName is global and is set just before each label is drawn, since the label
            ' routines take only a position and a layer.
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            ' A belt is added when ULength is 2 or BeltedFront is set.
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront Then Call BeltFront()

            ' The back is drafted inside this Try, so an error in either back routine is reported
            ' under this routine's name.
            Select Case udtStyle.BDarts
                Case 1
                    Call DressHalterArmscyePrincessBack()
                    Exit Sub
                Case Else
                    Call DressHalterBack()
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no error handler of its own; when called from a front routine, failures are caught
    ''' there.
    ''' </summary>
    Friend Sub DressHalterBack()

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)

        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        ' The back armhole X is measured from gdBodyWidth less BChest plus 0.5; e.g. width 20 and
        ' BChest 9 give -(20 - 8.5) = -11.5, while the princess back uses -(20 - 9) = -11.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop


        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ' Moves BArmDepth along the side seam so it lies gdFSideseamLength from the
        ' blousing-lowered side waist, matching the front seam.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The back neckline point sits on the centre back line, 2 below the armhole depth.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y - 2

        Call gActiveCAD.SetLayer(-1, 104)
        Call gActiveCAD.SetColor(-1, colUBack)

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' The front extension slot gets a throwaway local; only the back extension is used.
        Dim ExtensionZero As Double = 0
        Call GetExtensions(ExtensionZero, BExtension)

        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        ' Layer 104 and colUBack are set again so the armhole, side seam and waistline go to the
        ' back layer whatever the previous call left active.
        Call gActiveCAD.SetLayer(-1, 104)
        Call gActiveCAD.SetColor(-1, colUBack)

        ' The arc passes 0.25 in from the centre back at neckline height before it runs down to
        ' the armhole.
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y
        Call AddArcBP(CbNeckPt, dpP1, BArmDepth)

        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        Call AddLineBP(BArmDepth, BSideWaist)
        Call EmpireBackWaistline()
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack Then Call BeltBack()
        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2

        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        ' The back is moved by an offset from GetSeparatePiecesBackOffset, and its X is kept in
        ' gdBackXOffset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Same flow as DressHalterFront, but the side bust dart is closed by pivoting the armhole
    ''' points about FUDartPoint, and the armhole becomes a princess seam splitting off a side front
    ''' on layer 102.
    ''' </summary>
    Friend Sub DressHalterArmscyePrincessFront()
        Try
            Call gActiveCAD.SetLayer(-1, 100)
            Call gActiveCAD.SetColor(-1, colUFront)


            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call GetFrontDartPoint(FUDartPoint, dpP0)
            ' SideDartAngle is the angle at FUDartPoint between the dart legs SideTop and
            ' SideBottom and is used below to rotate the armhole points.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            'Locate the shoulder length and dart these points
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder dart point sits half the shoulder length plus ShoulderDartPos from the
            ' neck; e.g. a 5 shoulder with 0.25 gives 2.75.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Each distance is taken first, so the rotated point stays as far from FUDartPoint as
            ' its source point and is turned through SideDartAngle. LArmMid and FArmDepth are
            ' overwritten in place, and ArmscyeTop's rotated copy becomes ArmscyeBottom.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' These copies must follow CalcEmpireFrontDarts, which fills gdpEmpireFRDart and
            ' gdpEmpireFLDart.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            Call Locate(NeckPt, ShoulderPt, 1.5, NewShoulder)
            Call AddLineBP(NeckPt, NewShoulder)


            'Begin the Front princess line from the shoulder down
            Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15
            Call FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, NewShoulder, ArmscyeTop, P0, lReturnVal)

            ' A distance of -1 places ArmscyeTop on the far side from FUDartPoint. The new length
            ' is then reused for ArmscyeBottom, so both princess edges from the dart point are
            ' equal.
            Call Locate(ArmscyeTop, FUDartPoint, -1, ArmscyeTop)
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)
            Call AddLineBP(ArmscyeTop, FUDartPoint)

            ' The front armhole arc runs from NewShoulder through a point 0.125 in and 0.75 down
            ' to the top of the princess seam.
            dpP1.X = NewShoulder.X - 0.125
            dpP1.Y = NewShoulder.Y - 0.75
            Call AddArcBP(NewShoulder, dpP1, ArmscyeTop)

            'Mark the darts in the top piece
            Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            'change to side front layer and begin to draw
            Call gActiveCAD.SetLayer(-1, 102)
            Call gActiveCAD.SetColor(-1, colUSFront)

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15
            Call AddArcBP(FArmDepth, dpP1, ArmscyeBottom)

            'Mark the darts in the bottom piece
            Call Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            Call AddLineBP(ArmscyeBottom, P0)
            ' The bottom edge curves from the princess notch through a point 1.75 along the left
            ' waist dart to the waist notch.
            Call AddArcBP(P0, P2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            'Now add the side seam and princess
            Call AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The grainline runs 3 units right of the armhole point, from its height to 1 beyond
            ' the side waist height.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FSideWaist.Y + 1

            Call DrawGrainline(dpP0, dpP1)
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            Call EmpirePrincessFrontWaistline()

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Side Front"
            Call DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront Then Call BeltFront()

            ' Only the side front is moved; the front stays where it was drafted.
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(102, dpP0)

            Select Case udtStyle.BDarts
                Case 1
                    Call DressHalterArmscyePrincessBack()
                    Exit Sub
                Case Else
                    Call DressHalterBack()
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The back is split into a centre back on layer 104 and a side back on layer 105, joined along
    ''' a line and arc through BUDartPoint.
    ''' </summary>
    Friend Sub DressHalterArmscyePrincessBack()
        Call gActiveCAD.SetLayer(-1, 104)
        Call gActiveCAD.SetColor(-1, colUBack)

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)


        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        ' Without the 0.5 used in the plain back, the armhole sits 0.5 further from X = 0 before
        ' it is relocated along the side seam.
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        CbNeckPt.X = -gdBodyWidth
        ' The centre back top is level with the upper back dart point, and the line drawn to it
        ' closes the top of the centre back piece.
        CbNeckPt.Y = BUDartPoint.Y

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        Dim ExtensionZero As Double = 0
        Call GetExtensions(ExtensionZero, BExtension)
        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        Call AddLineBP(BUDartPoint, CbNeckPt)

        ' The armhole arc, side seam, grainline and waistline that follow belong to the side back.
        Call gActiveCAD.SetLayer(-1, 105)
        Call gActiveCAD.SetColor(-1, colUSBack)

        dpP0.X = BUDartPoint.X
        dpP0.Y = BArmDepth.Y
        dpP1.X = BUDartPoint.X + 0.25
        dpP1.Y = BUDartPoint.Y
        Call AddArcBP(BArmDepth, dpP1, BUDartPoint)
        Call AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BSideWaist.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        Call EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 6

        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y - 4

        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        ' The side back is moved first and its X is kept in gdSideBackXOffset. The centre back
        ' then goes 3 units further left, and that X is kept in gdBackXOffset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        ' Here the belt is added after the pieces are separated; in DressHalterBack it comes
        ' before.
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack Then Call BeltBack()

    End Sub

End Module
