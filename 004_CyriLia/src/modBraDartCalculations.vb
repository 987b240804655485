''' <summary>
''' Computes bra-bodice drafting values: a bust-cup adjustment, front and back chest widths, a back
''' dart width, the front waist-dart angle, and a side bust dart formed by closing that waist dart.
''' CalcBraBodiceSideBustDart calls the other routines in order and returns its points and angle
''' through ByRef parameters. Many intermediates live in module fields that a later call overwrites,
''' so the call order decides which values are used.
''' </summary>
Module modBraDartCalculations
    Public DartEase As Double
    ''' <summary>
    ''' Several parameters and locals (WaistLeft, WaistRight, DartPoint, BustAdj) hide these fields
    ''' by name, so assignments to those names inside a routine do not reach the fields.
    ''' </summary>
    Private WaistLeft As modStructures.Point2d
    Private WaistRight As modStructures.Point2d
    Private ArmDepth As modStructures.Point2d
    Private BChest As Double
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private FChest As Double
    Private Cwd As Double
    Private Depth As Double
    Private FWaist As Double
    Private BWaist As Double
    Private DartLength As Double
    Private SideWaist As modStructures.Point2d
    Private DartPoint As modStructures.Point2d
    Private CbWaist As Double
    Private BWaistDart As Double
    Private ChestDiff As Double
    Private nBodyWidth As Double
    Private MidShlth As modStructures.Point2d
    Private LegLength As Double
    Private NewShldArm As modStructures.Point2d
    Private ShldArm As modStructures.Point2d
    Private ShldNeck As modStructures.Point2d
    Private BustPt As modStructures.Point2d
    Private MidPoint As modStructures.Point2d
    Private OldPoint As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private Int2 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private MidChest As modStructures.Point2d
    Private NewSideArm As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    Private NewSideWaist As modStructures.Point2d
    Private BustAdj As Double
    Friend Sub BraBustCupAdjustment(ByRef BustAdj As Double)
        ' CupDiff is BraBustCir minus (UnderBust + 4), rounded by CInt to the nearest integer with
        ' ties going to even. The values -1, 0 and 1 use a fixed table, and any other value gives
        ' (CupDiff - 2) * 0.1875; for example 4 gives 0.375 and -2 gives -0.75.
        Dim CupDiff As Integer = CInt(udtMeas.BraBustCir - (udtMeas.UnderBust + 4))
        Select Case CupDiff
            Case -1
                BustAdj = -0.375
            Case 0
                BustAdj = -0.25
            Case 1
                BustAdj = -0.1875
            Case 2
                BustAdj = 0
            Case Else
                BustAdj = (CupDiff - 2) * 0.375 / 2.0
        End Select
    End Sub
    Friend Sub CalcBraWaistDartAngle(
            ByRef WaistLeft As modStructures.Point2d,
            ByRef WaistRight As modStructures.Point2d,
            ByRef WaistDartAngle As Double)
        Dim BodyWaist As Double
        ' BodyWaist is the smaller of underbust and waist. If it is not below BraBustCir, it is
        ' forced to BraBustCir - 6.
        If (udtMeas.UnderBust < udtMeas.WaistCir) Then
            BodyWaist = udtMeas.UnderBust
        Else
            BodyWaist = udtMeas.WaistCir
        End If
        If BodyWaist >= udtMeas.BraBustCir Then BodyWaist = udtMeas.BraBustCir - (6)
        Depth = udtMeas.Cb / 2.0
        nBodyWidth = udtMeas.BraBustCir / 2.0
        BChest = (udtMeas.UnderBust + 4) / 4.0
        ChestDiff = (udtMeas.BraBustCir / 4.0) - BChest
        FChest = (udtMeas.BraBustCir / 4.0) + ChestDiff
        BWaist = (BodyWaist / 4.0) - (0.375)
        FWaist = (BodyWaist / 4.0) + (0.375)
        Cwd = udtMeas.BraBustPt
        ' Depth equals Cb / 2, so CbWaist is always 1 and SideWaist.Y is 0.625.
        CbWaist = (Depth + 1 - udtMeas.Cb / 2.0)

        BWaistDart = BraBackDartWidth()
        SideWaist.X = -(nBodyWidth - BWaist - BWaistDart)
        SideWaist.Y = CbWaist - (0.375)
        WaistRight.X = -Cwd
        WaistRight.Y = 0.0
        Dim DartPoint As modStructures.Point2d
        GetFrontDartPoint(DartPoint, dpP0)
        DartLength = LINELENGTH(DartPoint, WaistRight)
        ' Locate receives DartLength, the WaistRight leg length, so the WaistLeft leg is built to
        ' the same length before the angle between the legs is measured.
        Locate(SideWaist, WaistRight, FWaist - Cwd, P0)
        Locate(DartPoint, P0, DartLength, WaistLeft)
        WaistDartAngle = CalcAngle(DartPoint, WaistRight, WaistLeft)
    End Sub
    Friend Sub GetBraChest(ByRef FChest As Double, ByRef BChest As Double)

        ' Example with ChestCir 36 and BustMound 10: BChest is 8, Ease is 1 and FChest is 10,
        ' which is then raised to the floor of 10.375. Negative ease is clamped to 0.
        BChest = (udtMeas.ChestCir - (udtMeas.BustMound * 2)) / 2.0
        Dim Ease As Double = ((udtMeas.ChestCir / 4.0) - BChest)
        If Ease < 0 Then Ease = 0
        FChest = (udtMeas.ChestCir / 4.0) + Ease
        If FChest < (udtMeas.BustMound + (0.375)) Then FChest = udtMeas.BustMound + (0.375)
    End Sub
    Friend Sub CalcBraBodiceSideBustDart(
                ByRef WaistLeft As modStructures.Point2d,
                ByRef WaistRight As modStructures.Point2d,
                ByRef SideDartAngle As Double,
                ByRef FSideWaist As modStructures.Point2d,
                ByRef FArmDepth As modStructures.Point2d)
        ' Order matters: CalcBraWaistDartAngle rewrites Depth, nBodyWidth, BChest, FChest, Cwd,
        ' CbWaist and BWaistDart. FSideWaist and FArmDepth are therefore set from GetBraChest's
        ' values before that call.
        BraBustCupAdjustment(BustAdj)
        GetBraChest(FChest, BChest)
        Dim FWaistDartAngle As Double
        Dim DartPoint As modStructures.Point2d
        Dim WaistDart As Double
        GetWaist(WaistDart, BWaist)
        GetFrontDartPoint(DartPoint, dpP0)
        Depth = udtMeas.Cb / 2.0
        nBodyWidth = (BChest * 2)
        CbWaist = (Depth + 1 - udtMeas.Cb / 2.0)
        Cwd = udtMeas.BraBustPt
        BWaistDart = BraBackDartWidth()
        FSideWaist.X = -(nBodyWidth - BWaist - BWaistDart)
        FSideWaist.Y = CbWaist - (0.375)
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        CalcBraWaistDartAngle(WaistLeft, WaistRight, FWaistDartAngle)
        dpP1.X = FSideWaist.X + (0.25)
        dpP1.Y = FSideWaist.Y
        ' LocatePtArc repositions FSideWaist using a point 0.25 to its right and the distance
        ' WaistDart - Cwd.
        LocatePtArc(WaistLeft, dpP1, FSideWaist, WaistDart - Cwd, FSideWaist)
        dpP1.X = DartPoint.X - 1.0
        dpP1.Y = DartPoint.Y
        ' SideTop is where the FArmDepth-FSideWaist line meets the horizontal through DartPoint,
        ' with dpP1 placed 1 unit to the left of DartPoint.
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(DartPoint, SideTop)
        ' Closing the waist dart: SideBottom and WaistRight turn by minus half the dart angle, and
        ' WaistLeft and FSideWaist turn by plus half. Each point turns about DartPoint and keeps
        ' its own distance.
        LinePt(DartPoint, SideTop, DartLength, -(FWaistDartAngle / 2.0), SideBottom)
        LegLength = LINELENGTH(WaistRight, DartPoint)
        LinePt(DartPoint, WaistRight, LegLength, -(FWaistDartAngle / 2.0), WaistRight)
        LegLength = LINELENGTH(WaistLeft, DartPoint)
        LinePt(DartPoint, WaistLeft, LegLength, FWaistDartAngle / 2.0, WaistLeft)
        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, FWaistDartAngle / 2.0, FSideWaist)

        ' BustAdj raises SideTop by twice its value and lengthens both side-dart legs by half of
        ' it; a BustAdj of 0.375 lifts SideTop 0.75 and adds 0.1875 to each leg.
        SideTop.Y = SideTop.Y + (BustAdj * 2)
        Locate(DartPoint, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(DartPoint, SideBottom, DartLength + (BustAdj / 2), SideBottom)

        ' A nonzero DartOverride turns only the upper leg, by the angle INCHtoRAD returns for
        ' twice the override.
        If udtSetting.DartOverride <> 0.0 Then
            Dim Offset As Double = INCHtoRAD(DartPoint, FArmDepth, udtSetting.DartOverride * 2.0)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -Offset, SideTop)
        End If
        SideDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

    End Sub
    ''' <summary>
    ''' Back dart width rises by 0.0625 per whole inch of BraBustCir - WaistCir: a difference up to
    ''' 1 gives 0.25, 4.5 gives 0.5, and anything above 15 caps at 1.1875. The first test accepts
    ''' any nonzero value up to 1, so negative differences also give 0.25; only exactly 0 falls
    ''' through to 0.125.
    ''' </summary>
    Friend Function BraBackDartWidth() As Double
        Dim DartAdjustment As Double
        Dim DartHolder As Double = 0
        DartHolder = (udtMeas.BraBustCir - udtMeas.WaistCir)
        DartAdjustment = 0
        If Not DartHolder = 0 And DartHolder <= 1.0 Then
            DartAdjustment = (0.25)
        ElseIf DartHolder > 1.0 And DartHolder <= 2.0 Then
            DartAdjustment = (0.3125)
        ElseIf DartHolder > 2.0 And DartHolder <= 3.0 Then
            DartAdjustment = (0.375)
        ElseIf DartHolder > 3.0 And DartHolder <= 4.0 Then
            DartAdjustment = (0.4375)
        ElseIf DartHolder > 4.0 And DartHolder <= 5.0 Then
            DartAdjustment = (0.5)
        ElseIf DartHolder > 5.0 And DartHolder <= 6.0 Then
            DartAdjustment = (0.5625)
        ElseIf DartHolder > 6.0 And DartHolder <= 7.0 Then
            DartAdjustment = (0.625)
        ElseIf DartHolder > 7.0 And DartHolder <= 8.0 Then
            DartAdjustment = (0.6875)
        ElseIf DartHolder > 8.0 And DartHolder <= 9.0 Then
            DartAdjustment = (0.75)
        ElseIf DartHolder > 9.0 And DartHolder <= 10.0 Then
            DartAdjustment = (0.8125)
        ElseIf DartHolder > 10.0 And DartHolder <= 11.0 Then
            DartAdjustment = (0.875)
        ElseIf DartHolder > 11.0 And DartHolder <= 12.0 Then
            DartAdjustment = (0.9375)
        ElseIf DartHolder > 12.0 And DartHolder <= 13.0 Then
            DartAdjustment = (1.0)
        ElseIf DartHolder > 13.0 And DartHolder <= 14.0 Then
            DartAdjustment = (1.0625)
        ElseIf DartHolder > 14.0 And DartHolder <= 15.0 Then
            DartAdjustment = (1.125)
        ElseIf DartHolder > 15 Then
            DartAdjustment = (1.1875)
        End If
        If DartAdjustment = 0 Then DartAdjustment = (0.125)
        Return DartAdjustment
    End Function
End Module
