' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modGarmentType

    Friend Enum eGarment
        WomenSloper = 0
        MenSloper = 1
        ChildrenSloper = 2
    End Enum

End Module
