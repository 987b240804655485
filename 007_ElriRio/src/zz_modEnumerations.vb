

Module modEnumerations

    Friend Enum eUnits
        Inch = 0
        CM = 1
    End Enum

End Module
