' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDesignerEnums

    Friend Enum UpperLength
        NO_WAISTLINE = 0
        WAIST_LENGTH = 1
        BRALETTE_LENGTH = 2
        POLOMINI_LENGTH = 3
    End Enum

    Friend Enum CuffTypes
        NO_CUFF = 0
    End Enum

End Module
