' Sets up the base points of a knit skirt block: it gets front and back waist and hip widths,
' shifts width between front and back for the side seam, and places the waist and hip points on
' the same X/Y layout as the pants. GetKnitSkirtDimensions returns the points and waist widths
' through ByRef parameters, writes gdFrontHip and gdBackHip, and may fill in udtSetting.LowWaist.
' Centre and side drops are applied after the hip points exist, and the final waist lengths are
' measured last.
Option Strict Off
Option Explicit On

Module modCalcSkirtDarts
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaistLenBefore As Double
    Dim BWaistLenBefore As Double
    Dim FSideWaist As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim CfWaistPt As modStructures.Point2d
    Dim CbWaistPt As modStructures.Point2d
    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double
    Dim LeftTop As modStructures.Point2d
    Dim LeftBot As modStructures.Point2d
    Dim RightTop As modStructures.Point2d
    Dim RightBot As modStructures.Point2d
    Dim MidHip As modStructures.Point2d
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim RDart1 As modStructures.Point2d
    Dim LDart1 As modStructures.Point2d
    Dim DartPt1 As modStructures.Point2d
    Dim RDart2 As modStructures.Point2d
    Dim LDart2 As modStructures.Point2d
    Dim DartPt2 As modStructures.Point2d
    Dim RDart3 As modStructures.Point2d
    Dim LDart3 As modStructures.Point2d
    Dim DartPt3 As modStructures.Point2d

    Dim MidDart1 As modStructures.Point2d
    Dim MidDart2 As modStructures.Point2d
    Dim MidDart3 As modStructures.Point2d
    Dim FWaistLen As Double
    Dim BWaistLen As Double
    Dim CenterWaist As modStructures.Point2d

    ''' <summary>
    ''' The ByRef parameters hide the module fields of the same names, so those fields keep their
    ''' values. FHip, BHip, the waist lengths and CFront, CBack and Sideseam are written to the
    ''' module.
    ''' </summary>
    Friend Sub GetKnitSkirtDimensions(ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef BWaist As Double)
        Dim FHipTol, ThighEase, CrotchEase As Double
        Dim BHipTol As Double

        If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir
        Sideseam = udtSetting.FinLength

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        ' WaistFit 2 moves the waist halfway toward the hip, and WaistFit 3 makes it equal the
        ' hip.
        Select Case udtStyle.WaistFit
            Case 2
                FWaist += (FHip - FWaist) / 2
                BWaist += (BHip - BWaist) / 2
            Case 3
                FWaist = FHip
                BWaist = BHip
        End Select

        'special Side Seam adjustment
        If (udtSetting.SSMove > 0) Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove

        ElseIf (udtSetting.SSMove < 0) Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If

        'special Side Seam adjustment
        If (udtSetting.SSMove > 0) Then
            FHip += udtSetting.SSMove
            BHip -= udtSetting.SSMove

        ElseIf (udtSetting.SSMove < 0) Then
            FHip += udtSetting.SSMove
            BHip += Math.Abs(udtSetting.SSMove)
        End If

        CFront = udtSetting.FinLength
        CBack = udtSetting.FinLength

        Sideseam = udtSetting.FinLength

        gdFrontHip = FHip
        gdBackHip = BHip

        ' The waist sits at the finished length above Y 0. Unlike the pants, the back centre is at
        ' -gdBodyWidth with no indent.
        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        FSideWaist.X = -FWaist
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam

        ' If the skirt is shorter than the hip depth, the hip points are placed at Y 0 instead of
        ' below it. For example, FinLength 6 with HipDepth 8 puts the side hip at Y 0.
        If udtSetting.FinLength < udtSetting.HipDepth Then
            FSideHip.X = -FHip
            FSideHip.Y = FSideWaist.Y - udtSetting.FinLength

            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = BSideWaist.Y - udtSetting.FinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth
        End If

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Centre drops simply lower the centre waist Y by the drop, rather than moving it along a
        ' line as in the pants.
        If udtSetting.CfDrop <> 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = (CFront - udtSetting.CfDrop)
        End If

        If udtSetting.CbDrop <> 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = (CBack - udtSetting.CbDrop)
        End If

        If udtSetting.SsDrop <> 0 Then
            Select Case udtStyle.WaistFit
                ' For a high-hip fit the side waist moves toward the side hip. Otherwise
                ' LocatePtArc is guided through a point a quarter inch above the side hip.
                Case 3 'High hip
                    Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
                    Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)

                Case Else
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y + 0.25 'Move over a quarter inch
                    LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)

                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y + 0.25  'Move over a quarter inch
                    LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
            End Select
        End If

        ' These waist lengths are measured after all drops, while the earlier pair was measured
        ' before them.
        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

    End Sub

End Module
