' Holds module-level state: a hem allowance that starts at zero and seventeen Point2d values, each
' initialized with New, which any procedure in this module can read or overwrite and which keep
' their values between calls.
Partial Module modSheathWaistDarts

    Dim HemAllowance As Double = 0
    Dim BSideHem As New modStructures.Point2d
    Dim CbNeckPt As New modStructures.Point2d
    Dim CbHem As New modStructures.Point2d
    Dim dpP1 As New modStructures.Point2d
    Dim dpP2 As New modStructures.Point2d
    Dim Int2 As New modStructures.Point2d
    Dim Int3 As New modStructures.Point2d
    Dim Int4 As New modStructures.Point2d
    Dim BDartPt As New modStructures.Point2d
    Dim P0 As New modStructures.Point2d
    Dim P1 As New modStructures.Point2d
    Dim P2 As New modStructures.Point2d
    Dim P3 As New modStructures.Point2d
    Dim P4 As New modStructures.Point2d
    Dim P5 As New modStructures.Point2d
    Dim P6 As New modStructures.Point2d
    Dim P7 As New modStructures.Point2d


End Module
