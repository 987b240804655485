Partial Module modCalculations

    ''' <summary>
    ''' The point midway between two points, returned as a value (LocateMid returns it through a
    ''' ByRef argument).
    ''' </summary>
    Friend Function LocateMid1(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Point2d
        Dim dpMid As Point2d
        LocateMid(dpP0, dpP1, dpMid)
        Return dpMid
    End Function

    Friend Function RAD2DEG(ByRef Radians As Double) As Double

        RAD2DEG = Radians / (3.14159265358979 / 180)

    End Function

End Module
