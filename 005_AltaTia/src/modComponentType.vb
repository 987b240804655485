' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modComponentType

    Friend Enum eComponent
        NoPiece = 0
        Front = 1
    End Enum

End Module
