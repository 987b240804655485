' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDrawHemShapes

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim HemAllowance As Double
    Dim colLayerColor As Color
    Dim Int1 As Point2d
    Dim iLayerNum As Integer = -1
    Dim LDartPoint As Point2d
    Dim FSideseamLength As Double

    ''' <summary>
    ''' Draw fish tail hem.
    ''' </summary>
    Friend Sub GetFrontFishTailHem(ByRef CfHem As Point2d, ByRef FSideHem As Point2d)
        ' Sets both hem points from the hip and the knee settings. For Plus lengths other than
        ' FullLength, Trench, BelowKnee and FullBust, nothing is assigned and the points keep
        ' their incoming values.
        Dim hip As Double
        Dim seat As Double
        Call GetHip(hip, seat)
        Select Case (giGarmentType)
            Case Types.Welvario, Types.WelvarioProto

                CfHem.X = 0
                CfHem.Y = udtSetting.FinLength - udtSetting.KneeDepth / 2
                FSideHem.X = -(hip - 2)
                FSideHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)

            Case Types.Plus

                Select Case (udtStyle.ULength)
                    Case Length.FullLength, Length.Trench

                        CfHem.X = 0
                        CfHem.Y = udtSetting.FinLength - udtSetting.KneeDepth / 2
                        FSideHem.X = -(hip - 2)
                        FSideHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)

                    Case Length.BelowKnee, Length.FullBust

                        CfHem.X = 0
                        CfHem.Y = -(udtSetting.KneeDepth - udtSetting.KneeDepth / 2)
                        FSideHem.X = -(hip - 2)
                        FSideHem.Y = -(udtSetting.KneeDepth - 2)

                End Select

            Case Else

                ' With KneeDepth 6 and hip 10, CfHem becomes (0, -3) and FSideHem becomes (-8,
                ' -4). The side point sits 2 in from the hip and 1 lower than CF.
                CfHem.X = 0
                CfHem.Y = -(udtSetting.KneeDepth - udtSetting.KneeDepth / 2)
                FSideHem.X = -(hip - 2)
                FSideHem.Y = -(udtSetting.KneeDepth - 2)

        End Select

    End Sub

End Module
