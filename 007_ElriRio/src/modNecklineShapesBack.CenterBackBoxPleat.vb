Partial Module modNecklineShapesBack

    ''' <summary>
    ''' The closures pass the hem allowance they use; the pleat takes the style's hem allowance
    ''' itself.
    ''' </summary>
    Friend Sub DrawCenterBackBoxPleat(ByVal CbNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
        DrawCenterBackBoxPleat(CbNeckPt, CbHem)
    End Sub

End Module
