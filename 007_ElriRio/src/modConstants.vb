Module modConstants

    ' Distances in inches used by the closure routines.
    Friend Const QUARTERINCH As Double = 0.25
    Friend Const ONE_INCH As Double = 1.0
    Friend Const THREE_INCH As Double = 3.0
    Friend Const SIX_INCH As Double = 6.0
    Friend Const EIGHT_INCH As Double = 8.0

    ' Passed to the CAD engine's Set... calls for the entity argument: the setting applies to what
    ' is drawn next (the sibling programs pass -1 for it).
    Friend Const KEEP_VALUE As Integer = -1

    ' Index of the "Straight" skirt wrap shape button.
    Friend Const STRAIGHT As Integer = 0

    ' Layers of the upper front and upper collar pieces.
    Friend Const LAY_UFRONT As Integer = lyUFront
    Friend Const LAY_UCOLLAR As Integer = lyUCollar

End Module
