''' <summary>
''' Works out the bra front dart geometry from the udtMeas measurements. CalcBraBodiceSideBustDart
''' drives the sequence: it gets a bust adjustment, chest and waist quarters, and a back dart width
''' from the helpers, builds the waist dart through CalcBraWaistDartAngle, and then pivots the waist
''' points about a fixed apex to form a side bust dart. The helpers share their intermediate values
''' through module fields such as Depth, nBodyWidth, BChest, FChest and BWaist, so each call
''' overwrites what an earlier call left there. Results go back to callers through ByRef points and
''' angles.
''' </summary>
Module modBraDartCalculations

    Public DartEase As Double
    Dim SideBottomLength As Double
    Dim Distance As Double
    Dim WaistLeft As Point2d
    Dim WaistRight As Point2d
    Dim BShHt As Double
    Dim BladeLevel As Double
    Dim BladeLevel2 As Double
    Dim Blade As Double
    Dim Neck As Double
    Dim Bsw As Double
    Dim ArmDepth As Point2d
    Dim BChest As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim BodSideseam As Double
    Dim FChest As Double
    Dim Chest As Double
    Dim Cwd As Double
    Dim Ff As Double
    Dim FSw As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim DartLength As Double
    Dim SideWaist As Point2d
    Dim FWaistToSide As Double
    Dim DartPoint As Point2d
    Dim CbWaist As Double
    Dim BWaistDart As Double
    Dim ChestDiff As Double
    Dim nBodyWidth As Double
    Dim dAngle As Double
    Dim MidShlth As Point2d
    Dim LegLength As Double
    Dim BShLth As Double
    Dim Cb As Double
    Dim Fb As Double
    Dim NewShldArm As Point2d
    Dim ShldArm As Point2d
    Dim ShldNeck As Point2d
    Dim ArmShelf As Double
    Dim FShHt As Double
    Dim RiseA As Double
    Dim RiseB As Double
    Dim FShRise As Double
    Dim HemAllowance As Double
    Dim SideToBustPt As Double
    Dim BustPt As Point2d
    Dim MidPoint As Point2d
    Dim OldPoint As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim WDartLength As Double
    Dim FinLength As Double
    Dim FWDart As Double
    Dim FWDart2 As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim TopSideLen As Double
    Dim MidChest As Point2d
    Dim TopLength As Double
    Dim BotLength As Double
    Dim SideDiff As Double
    Dim NewSideArm As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim SideDartPt As Point2d
    Dim NewSideWaist As Point2d
    Dim BustAdj As Double
    Dim BSideseamLength As Double
    ''' <summary>
    ''' The ByRef parameter has the same name as the module field BustAdj, so the caller decides
    ''' which variable receives the result.
    ''' </summary>
    Friend Sub BraBustCupAdjustment(ByRef BustAdj As Double)
        'If bra bust circumference is not exacly 4 inches larger than the underbust also factor this difference in bustline adjustment
        'ie if bust <> underbust + 4"

        Dim variance As Integer
        ' CInt rounds the excess of bra bust over underbust plus 4 to the nearest whole number,
        ' with halves going to the even neighbour: a bust of 38.5 over an underbust of 34 gives
        ' 0.5, which becomes 0 and so an adjustment of -0.25.
        variance = CInt((udtMeas.BraBustCir - (udtMeas.UnderBust + 4.0)))
        Select Case variance

            Case -1
                BustAdj = -0.375
            Case 0
                BustAdj = -0.25
            Case 1
                BustAdj = -0.1875
            Case 2
                BustAdj = 0.0
            Case Else
                ' Outside the table, each whole step away from 2 changes the adjustment by 0.1875:
                ' a variance of 4 gives 0.375 and a variance of -3 gives -0.9375.
                BustAdj = ((CDbl((variance - 2)) * 0.375) / 2.0)
        End Select
    End Sub

    ''' <summary>
    ''' The ByRef point parameters hide the module fields WaistLeft and WaistRight, so only the
    ''' caller's points change. Depth, nBodyWidth, BChest, ChestDiff, FChest, BWaist, FWaist, Cwd,
    ''' CbWaist, BWaistDart and SideWaist in the module are all overwritten.
    ''' </summary>
    Friend Sub CalcBraWaistDartAngle(ByRef WaistLeft As Point2d, ByRef WaistRight As Point2d, ByRef WaistDartAngle As Double)
        Dim MinWaist As Double
        Dim pt0 As Point2d

        ' The smaller of underbust and waist is used. If it is not below the bra bust, it is
        ' forced to 6 below the bra bust.
        If udtMeas.UnderBust < udtMeas.WaistCir Then
            MinWaist = udtMeas.UnderBust
        Else
            MinWaist = udtMeas.WaistCir
        End If

        If MinWaist >= udtMeas.BraBustCir Then MinWaist = udtMeas.BraBustCir - 6.0
        Depth = udtMeas.Cb / 2.0
        ' Example: underbust 30, waist 28 and bra bust 36 give MinWaist 28, nBodyWidth 18, BChest
        ' 8.5, ChestDiff 0.5, FChest 9.5, BWaist 6.625 and FWaist 7.375.
        nBodyWidth = udtMeas.BraBustCir / 2.0
        BChest = (udtMeas.UnderBust + 4) / 4.0
        ChestDiff = (udtMeas.BraBustCir / 4) - BChest
        FChest = (udtMeas.BraBustCir / 4) + ChestDiff
        BWaist = (MinWaist / 4.0) - 0.375
        FWaist = (MinWaist / 4.0) + 0.375
        Cwd = udtMeas.BraBustPt
        ' Because Depth was just set to Cb / 2, CbWaist always works out to 1.0, and SideWaist.Y
        ' to 0.625.
        CbWaist = Depth + 1.0 - (udtMeas.Cb / 2.0)
        BWaistDart = BraBackDartWidth()
        ' With the example numbers and a back dart of 0.6875 (bust minus waist = 8), SideWaist.X =
        ' -(18 - 6.625 - 0.6875) = -10.6875.
        SideWaist.X = -(nBodyWidth - BWaist - BWaistDart)
        SideWaist.Y = CbWaist - 0.375
        WaistRight.X = -Cwd
        WaistRight.Y = 0.0
        ' pt0 is never assigned, so it keeps its default value and acts as the dart apex. The
        ' right leg runs from it to WaistRight.
        DartLength = LINELENGTH(pt0, WaistRight)
        Locate(SideWaist, WaistRight, FWaist - Cwd, P0)
        ' The left leg is produced from pt0 toward P0 using the right leg's length DartLength. P0
        ' comes from Locate with the front waist left over after the bust-point span (FWaist -
        ' Cwd).
        Locate(pt0, P0, DartLength, WaistLeft)
        WaistDartAngle = CalcAngle(pt0, WaistRight, WaistLeft)
    End Sub

    Friend Sub GetBraChest(ByRef FChest As Double, ByRef BChest As Double)

        ' Example: chest 34 and bust mound 8 give BChest 9. The delta 8.5 - 9 is negative, so it
        ' is clamped to 0 and FChest is 8.5, which already exceeds the floor of 8.375.
        BChest = (udtMeas.ChestCir - (udtMeas.BustMound * 2.0)) / 2.0
        Dim chestDelta As Double = (udtMeas.ChestCir / 4.0) - BChest
        If chestDelta < 0 Then chestDelta = 0.0
        FChest = (udtMeas.ChestCir / 4.0) + chestDelta
        ' A chest of 36 with a mound of 10 gives FChest 10, which this floor raises to 10.375.
        If FChest < (udtMeas.BustMound + 0.375) Then FChest = udtMeas.BustMound + 0.375
    End Sub

    Friend Sub CalcBraBodiceSideBustDart(ByRef WaistLeft As Point2d, ByRef WaistRight As Point2d, ByRef SideDartAngle As Double, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d)
        Dim WaistDartAngle As Double
        Dim Waist As Double
        Dim ptO As Point2d


        ' Writes the module field BustAdj, which later sets both the raise and the lengthening of
        ' the side dart.
        BraBustCupAdjustment(BustAdj)
        GetBraChest(FChest, BChest)
        GetWaist(udtMeas.WaistCir, Waist, BWaist)
        Depth = udtMeas.Cb / 2.0
        nBodyWidth = BChest * 2.0

        CbWaist = Depth + 1.0 - (udtMeas.Cb / 2.0)
        Cwd = udtMeas.BraBustPt
        BWaistDart = BraBackDartWidth()
        ' FSideWaist and FArmDepth use the chest and waist values from GetBraChest and GetWaist.
        ' They must be set before CalcBraWaistDartAngle, which replaces the module BChest, FChest
        ' and BWaist with bra-bust-based values.
        FSideWaist.X = -(nBodyWidth - BWaist - BWaistDart)
        FSideWaist.Y = CbWaist - 0.375
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        CalcBraWaistDartAngle(WaistLeft, WaistRight, WaistDartAngle)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y
        ' dpP1 sits 0.25 to the right of FSideWaist. LocatePtArc then writes a new FSideWaist from
        ' WaistLeft and the remaining waist Waist - Cwd.
        LocatePtArc(WaistLeft, dpP1, FSideWaist, Waist - Cwd, FSideWaist)
        ' ptO is never assigned, so it keeps its default value. dpP1 shares its Y, which makes the
        ' second line passed to FindInt horizontal.
        dpP1.X = ptO.X - 1.0
        dpP1.Y = ptO.Y
        FindInt(FArmDepth, FSideWaist, ptO, dpP1, SideTop)
        DartLength = LINELENGTH(ptO, SideTop)
        LinePt(ptO, SideTop, DartLength, -WaistDartAngle / 2.0, SideBottom)
        ' Each leg length is measured before LinePt rewrites the point, so every point keeps its
        ' own distance from ptO. Right-hand points get minus half the waist dart angle and
        ' left-hand points get plus half.
        LegLength = LINELENGTH(WaistRight, ptO)
        LinePt(ptO, WaistRight, LegLength, -WaistDartAngle / 2.0, WaistRight)
        LegLength = LINELENGTH(WaistLeft, ptO)
        LinePt(ptO, WaistLeft, LegLength, WaistDartAngle / 2.0, WaistLeft)
        LegLength = LINELENGTH(FSideWaist, ptO)
        LinePt(ptO, FSideWaist, LegLength, WaistDartAngle / 2.0, FSideWaist)
        ' Example: an adjustment of 0.375 raises SideTop by 0.75. Both dart legs are then reset to
        ' DartLength + 0.1875, so they stay equal.
        SideTop.Y += (BustAdj * 2.0)
        Locate(ptO, SideTop, DartLength + (BustAdj / 2.0), SideTop)
        Locate(ptO, SideBottom, DartLength + (BustAdj / 2.0), SideBottom)
        If udtSetting.DartOverride <> 0.0 Then
            ' A nonzero override turns twice its inch value into an angle at ptO and swings
            ' SideTop by that angle.
            SideDartAngle = INCHtoRAD(ptO, FArmDepth, (udtSetting.DartOverride * 2.0))
            LegLength = LINELENGTH(ptO, SideTop)
            LinePt(ptO, SideTop, LegLength, -SideDartAngle, SideTop)
        End If
        ' The returned angle is always measured between the final legs, so an override shows up
        ' only through the moved SideTop.
        SideDartAngle = CalcAngle(ptO, SideTop, SideBottom)
        ' Raises the arm depth by the same amount as SideTop was raised.
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)
    End Sub

    ''' <summary>
    ''' The result grows by 0.0625 for each inch, or part of an inch, of bust minus waist, and is
    ''' capped at 1.1875 above 15. For example, a difference of 8 gives 0.6875 and a difference of
    ''' 8.01 gives 0.75.
    ''' </summary>
    Friend Function BraBackDartWidth() As Double
        Dim variance As Double = 0.0
        variance = udtMeas.BraBustCir - udtMeas.WaistCir
        BraBackDartWidth = 0.0

        ' Any nonzero difference up to 1 matches this branch, including a negative one.
        If variance <> 0.0 And variance <= 1.0 Then
            BraBackDartWidth = 0.25
        ElseIf variance > 1.0 And variance <= 2.0 Then
            BraBackDartWidth = 0.3125
        ElseIf variance > 2.0 And variance <= 3.0 Then
            BraBackDartWidth = 0.375
        ElseIf variance > 3.0 And variance <= 4.0 Then
            BraBackDartWidth = 0.4375
        ElseIf variance > 4.0 And variance <= 5.0 Then
            BraBackDartWidth = 0.5
        ElseIf variance > 5.0 And variance <= 6.0 Then
            BraBackDartWidth = 0.5625
        ElseIf variance > 6.0 And variance <= 7.0 Then
            BraBackDartWidth = 0.625
        ElseIf variance > 7.0 And variance <= 8.0 Then
            BraBackDartWidth = 0.6875
        ElseIf variance > 8.0 And variance <= 9.0 Then
            BraBackDartWidth = 0.75
        ElseIf variance > 9.0 And variance <= 10.0 Then
            BraBackDartWidth = 0.8125
        ElseIf variance > 10.0 And variance <= 11.0 Then
            BraBackDartWidth = 0.875
        ElseIf variance > 11.0 And variance <= 12.0 Then
            BraBackDartWidth = 0.9375
        ElseIf variance > 12.0 And variance <= 13.0 Then
            BraBackDartWidth = 1.0
        ElseIf variance > 13.0 And variance <= 14.0 Then
            BraBackDartWidth = 1.0625
        ElseIf variance > 14.0 And variance <= 15.0 Then
            BraBackDartWidth = 1.125
        ElseIf variance > 15.0 Then
            BraBackDartWidth = 1.1875
        End If

        ' Only a difference of exactly zero falls through every branch, so it is the only case
        ' that gets 0.125.
        If BraBackDartWidth = 0.0 Then
            BraBackDartWidth = 0.125
        End If
    End Function
End Module
