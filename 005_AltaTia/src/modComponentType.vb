' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modComponentType

    Friend Enum eComponent
        NoPiece = 0
        Front = 1
        Bodice = 1
        Underbody = 5
        Facing = 6
    End Enum

End Module
