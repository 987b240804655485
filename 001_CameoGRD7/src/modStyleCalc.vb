''' <summary>
''' Turns half the hip-minus-waist difference into dart widths: 30% each for front and back, split
''' over the current piece's dart count, and 40% halved for the sides.
''' </summary>
Module modStyleCalc
    Private DartUptake As Double

    Friend Sub CalcDartUptake(HipCir As Double, WaistCir As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        DartUptake = (HipCir / 2) - (WaistCir / 2)
        FDart = ((DartUptake * 0.3) / udtPatterns.NumDarts(giPieceCounter))
        BDart = ((DartUptake * 0.3) / udtPatterns.NumDarts(giPieceCounter))
        SDart = ((DartUptake * 0.4) / 2)

    End Sub

End Module
