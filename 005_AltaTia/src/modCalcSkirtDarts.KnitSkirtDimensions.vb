' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modCalcSkirtDarts

    ''' <summary>
    ''' This is the stretch-skirt layout. The side waist is placed at the quarter waist directly,
    ''' and no dart widths or side uptake are computed. FDart and BDart are left untouched by this
    ''' path.
    ''' </summary>
    Friend Sub GetKnitSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                 ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                                 ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
                                 ByRef FWaist As Double, ByRef BWaist As Double)

        If udtSetting.LowWaist = 0 Then
            udtSetting.LowWaist = udtMeas.WaistCir
        End If
        Sideseam = udtSetting.SkirtFinLength

        'Front and Back Waist
        FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
        BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

        If udtSetting.SSMove = 0 Then
            'leave as is
        ElseIf udtSetting.SSMove > 0 Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If

        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        If udtSetting.SSMove = 0 Then
            'leave as is
        ElseIf udtSetting.SSMove > 0 Then
            FHip += udtSetting.SSMove
            BHip -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHip += udtSetting.SSMove
            BHip += Math.Abs(udtSetting.SSMove)
        End If

        CFront = udtSetting.SkirtFinLength
        CBack = udtSetting.SkirtFinLength
        Sideseam = udtSetting.SkirtFinLength
        gdFrontHip = FHip
        gdBackHip = BHip

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        FSideWaist.X = -FWaist
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        If udtSetting.CfDrop <> 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If

        If udtSetting.CbDrop <> 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If

        If udtSetting.SsDrop <> 0 Then
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

    End Sub

End Module
