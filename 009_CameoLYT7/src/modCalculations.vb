

''' <summary>
''' Converts angles between degrees and radians using pi to fourteen decimal places.
''' </summary>
Module modCalculations

    Friend Function DEG2RAD(ByRef Degrees As Double) As Double

        ' Degrees times pi/180, so 90 gives about 1.5708.
        DEG2RAD = Degrees * (3.14159265358979 / 180)

    End Function

    Friend Function RAD2DEG(ByRef Radians As Double) As Double

        ' Dividing by pi/180 turns about 1.5708 back into 90.
        RAD2DEG = Radians / (3.14159265358979 / 180)

    End Function

End Module
