Module modSheathHemlineShapes

    ''' <summary>
    ''' Finished lengths of the skirt at front, back and sides for the style, and the hem allowance
    ''' that goes with them.
    ''' </summary>
    Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double, ByRef HemAllowance As Double)
        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetHemAllowance(HemAllowance)
    End Sub

End Module
