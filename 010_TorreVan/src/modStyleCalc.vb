''' <summary>
''' All working values live at module level, so each call overwrites the state left by the last one.
''' </summary>
Module modStyleCalc
    Private NewArmAtSide As modStructures.Point2d

    ' Working variables
    Private FChest As Double = 0.0
    Private BChest As Double = 0.0
    Private FWaist As Double = 0.0
    Private BWaist As Double = 0.0
    Private FHip As Double = 0.0
    Private BHip As Double = 0.0
    Private TopLength As Double = 0.0
    Private BotLength As Double = 0.0
    Private LegLength As Double = 0.0
    Private DartUptake As Double = 0.0

    Private BSw As Double = 0.0
    Private BWaistDart As Double = 0.0
    Private BShHt As Double = 0.0
    Private Blade As Double = 0.0
    Private BladeLevel2 As Double = 0.0
    Private BodyWidth As Double = 0.0
    Private BodSideseam As Double = 0.0
    Private Depth As Double = 0.0
    Private dAngle As Double = 0.0

    Private SideTop As New modStructures.Point2d
    Private SideBottom As New modStructures.Point2d
    Private NewSideWaist As New modStructures.Point2d
    Private ArmAtSide As New modStructures.Point2d
    Private P0 As New modStructures.Point2d
    Private SideWaist As New modStructures.Point2d

    Private dpP0 As New modStructures.Point2d
    Private dpP1 As New modStructures.Point2d
    Private dpP2 As New modStructures.Point2d

    Friend Function CalcSheathBackSideseam(ChestCir As Double, WaistCir As Double, HipCir As Double, UnderBust As Double, BackShwd As Double, BSlope As Double, ArmDepth As modStructures.Point2d, CbWaist As Double) As Double

        GetChest(ChestCir, UnderBust, FChest, BChest)
        GetWaist(WaistCir, FWaist, BWaist)
        GetHip(HipCir, FHip, BHip)

        ' Depth 
        Depth = udtMeas.Cf / 3 * 2

        ' Back Shoulder Width 
        BSw = BackShwd / 2

        BWaistDart = modDartCalculations.BackDartWidth(ChestCir, WaistCir)

        'Body sideseam depth
        BodSideseam = ArmAtSide.Y - (CbWaist - 0.375)

        ' Back shoulder height 
        BShHt = CbWaist + Math.Sqrt((BSlope ^ 2) - (BSw ^ 2))

        ' Front scye marker points
        Blade = BSw - 0.5
        ' This is 70% of the way down from shoulder height to Depth; 16 and 8 give 10.4.
        BladeLevel2 = BShHt - ((BShHt - Depth) * 0.7)

        ' Get body width from centre back to sideseam
        BodyWidth = ChestCir / 2

        'Calculate sidewaist position 
        SideWaist.X = BodyWidth - (BWaistDart + BWaist)
        ' Works out to CbWaist - 0.375 whatever ArmAtSide.Y holds, because BodSideseam was taken
        ' from ArmAtSide.Y.
        SideWaist.Y = ArmAtSide.Y - BodSideseam

        ' Locate half across chest point X@M1 
        ' Locate back waist point P0@M2 
        LegLength = LINELENGTH(ArmDepth, SideWaist)      ' M1->M2 
        LinePt(SideWaist, ArmDepth, LegLength, DEG2RAD(90), P0)

        dpP0.X = BHip + 0.75
        dpP0.Y = CbWaist
        dpP1.X = 0
        dpP1.Y = CbWaist
        ' P0 is replaced by the point where the side line crosses the back waist level at CbWaist.
        FindInt(dpP0, dpP1, P0, SideWaist, P0)

        ' Calculate the angle of each sideseam 
        dpP0.X = BodyWidth - Blade
        dpP0.Y = BladeLevel2

        dAngle = CalcAngle(dpP0, SideWaist, P0)

        ' Side variations, remove variation from 'shifted' nightgown
        ' Around front and back sideseam.
        dpP0.X = BodyWidth - Blade
        dpP0.Y = BladeLevel2
        LegLength = LINELENGTH(dpP0, ArmDepth)      ' Blade -> Pt of scye using new vars
        ' Rotating by the negative angle takes the sideseam angle back out of the armhole point.
        LinePt(dpP0, ArmDepth, LegLength, -dAngle, NewArmAtSide)
        NewArmAtSide.X = NewArmAtSide.X
        NewArmAtSide.Y = NewArmAtSide.Y

        dpP0.X = BodyWidth - (BHip + 0.75)
        dpP0.Y = CbWaist
        Return LINELENGTH(NewArmAtSide, dpP0)

    End Function

    Friend Function CalcSideDifference(BSideseamLength As Double, FHip As Double, BustPt As modStructures.Point2d, ArmDepth As modStructures.Point2d, SideWaist As modStructures.Point2d, WaistDartAngle As Double, BustAdj As Double) As Double

        ' Create a perpendicular line by copying BustPt Y and subtracting 1 from X
        dpP2.X = BustPt.X - 1
        dpP2.Y = BustPt.Y
        FindInt(ArmDepth, SideWaist, BustPt, dpP2, SideTop)

        ' Get the top and bottom points at the chest to find the difference
        ' in side lengths.
        LegLength = LINELENGTH(SideTop, BustPt)
        LinePt(BustPt, SideTop, LegLength, WaistDartAngle, SideBottom)
        ' Moves by 1.5 times BustAdj; a BustAdj of 0.5 gives 0.75.
        Locate(SideTop, ArmDepth, BustAdj + (BustAdj / 2), SideTop)

        LegLength = LINELENGTH(SideWaist, BustPt)
        LinePt(BustPt, SideWaist, LegLength, WaistDartAngle, NewSideWaist)
        Locate(SideBottom, NewSideWaist, BustAdj + (BustAdj / 2), SideBottom)

        ' Adjust the lengths
        ArmDepth.Y += (BustAdj * 2)

        TopLength = LINELENGTH(ArmDepth, SideTop)

        dpP0.X = FHip + 0.75
        dpP0.Y = 0
        BotLength = LINELENGTH(SideBottom, dpP0)

        ' Positive when the adjusted front side is longer than the back sideseam.
        Return TopLength + BotLength - BSideseamLength

    End Function

    Friend Sub CalcDartUptake(HipCir As Double, WaistCir As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        DartUptake = (HipCir / 2) - (WaistCir / 2)
        ' Front and back each take 30% of half the hip-waist difference, shared among the piece's
        ' darts; hip 40 and waist 30 give 5, so 1.5 split across NumDarts.
        FDart = ((DartUptake * 0.3) / udtPatterns.NumDarts(giPieceCounter))
        BDart = ((DartUptake * 0.3) / udtPatterns.NumDarts(giPieceCounter))
        ' The remaining 40% is halved, so 2.0 becomes 1.0 in that example.
        SDart = ((DartUptake * 0.4) / 2)

    End Sub

End Module
