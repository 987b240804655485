' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modGarmentType

    Friend Enum eGarment
        WomenSloper = 0
        MenSloper = 1
        ChildrenSloper = 2
        Slopers = 1
        Blouse = 2
        Dress = 3
        Jacket = 4
        Jumpsuit = 5
        Pants = 6
        Skirt = 8
        JumperSet = 9
        Swimwear = 12
        Infants = 13
        Toddlers = 14
    End Enum

End Module
