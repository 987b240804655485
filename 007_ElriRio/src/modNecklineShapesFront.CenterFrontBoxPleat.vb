Partial Module modNecklineShapesFront

    ''' <summary>
    ''' The closures pass the hem allowance they use; the pleat takes the style's hem allowance
    ''' itself.
    ''' </summary>
    Friend Sub DrawCenterFrontBoxPleat(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal HemAllowance As Double)
        DrawCenterFrontBoxPleat(CfNeckPt, CfHem)
    End Sub

End Module
