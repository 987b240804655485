' Supplies the fixed layer numbers and the entity colours that the drawing helpers apply after
' creating each line, arc or circle. The colour fields are not constants and can be reassigned at
' run time.
Option Strict Off
Option Explicit On
Imports Color = System.Drawing.Color

Module modLayerConstants

    Friend colMarking As System.Drawing.Color = System.Drawing.Color.Black

    Friend Const lyUFront As Int32 = 100

    ''' <summary>
    ''' SeparatePieces tests its layer against the literal 104, which equals this value, when
    ''' deciding whether to record the sloper offsets.
    ''' </summary>
    Friend Const lyUBack As Int32 = 104

    Friend Const lyUCollar As Int32 = 116

    Friend colText As Color = Color.Black

    Friend colSeams As Color = Color.DimGray

    Friend colDart As Color = Color.DarkOliveGreen

    Friend colCenters As Color = Color.Purple

    Friend colSymbol As Color = Color.MediumAquamarine

    Friend colHemline As Color = Color.DarkGray

    Friend colUFront As Color = Color.DarkBlue

    Friend colUBack As Color = Color.DarkGreen

    Friend colUSFront As Color = Color.DarkRed

    Friend colUSBack As Color = Color.DarkOrchid

    Friend colUCFront As Color = Color.DarkGoldenrod

    Friend colFacingFront As Color = Color.DarkOrchid

    Friend colFacingBack As Color = Color.DarkRed

    Friend colUCollar As Color = Color.DarkOrchid

    Friend colSloper As Color = Color.DeepPink

End Module
