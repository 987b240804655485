' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDesignerEnums

    Friend Enum UpperLength
        NO_WAISTLINE = 0
        WAIST_LENGTH = 1
        BRALETTE_LENGTH = 2
        POLOMINI_LENGTH = 3
        ''' <summary>
        ''' DressLength has the same value, 0, as NO_WAISTLINE, so the two compare equal, and
        ''' turning 0 back into a name can give either one.
        ''' </summary>
        DressLength = 0
        Sleeveless = 100
        MiniLength = 101
        ThreeQtrLength = 102
    End Enum

    Friend Enum CuffTypes
        NO_CUFF = 0
        Barrel = 1
        Flounce = 5
        Ribbing = 8
        Handkerchief = 10
        FrenchCuff = 14
        Ruffle = 16
        ShirtCuff = 19
        Mittens = 20
        ''' <summary>
        ''' KnitCuff is 100, well above the 0 to 20 used by the other cuffs.
        ''' </summary>
        KnitCuff = 100
    End Enum

End Module
