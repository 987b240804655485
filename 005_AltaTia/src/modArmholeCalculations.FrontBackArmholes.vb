' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modArmholeCalculations

    '*******************************************************************************************
    Friend Sub CalcFrontShoulderPt(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        ' The 0.25 lift is applied before the shoulder is lengthened, so gdFShLth measures the
        ' lifted line.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25 'keep the shoulder pt 0.25 displaced from the neckpt
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt) '- because wanted to make shoulder longer
        ' CalcBackShoulderPt and the back Case 5 use gdFShLth, so the front shoulder must be
        ' calculated before the back.
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt) 'estimate of FshLth
        Select Case udtStyleText.UStyle
            Case "Jumper"
                Locate(ShoulderPt, NeckPt, 1, ShoulderPt)
                gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
        End Select
    End Sub

    '*******************************************************************************************
    ' The form most callers use: the armhole points come back through the arguments.
    Friend Sub CalcFrontArmhole(ByVal FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef LArmMid As Point2d, ByRef ArmscyeBottom As Point2d)
        CalcFrontArmhole(FArmDepth, ArmscyeTop)
        UarmMid = modArmholeCalculations.UarmMid
        LArmMid = modArmholeCalculations.LArmMid
        ArmscyeBottom = ArmscyeTop
    End Sub

    Friend Sub CalcBackArmhole(ByVal ShoulderPt As Point2d, ByVal BArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef BArmscyeTop As Point2d, ByRef LArmMid As Point2d, ByRef BArmscyeBottom As Point2d)
        CalcBackArmhole(BArmDepth, BArmscyeTop)
        UarmMid = modArmholeCalculations.UarmMid
        LArmMid = modArmholeCalculations.LArmMid
        BArmscyeBottom = BArmscyeTop
    End Sub

End Module
