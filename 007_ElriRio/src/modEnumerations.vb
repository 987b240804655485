Module modEnumerations

    ' giGarmentType values the neckline navigation tests (the sibling library tests 2, 4, 5 and 7 in
    ' the same places).
    Friend Enum eGarmentType
        Jackets = 2
        ComboCoverUp = 4
        ShortSets = 5
        Blazers = 7
    End Enum

    ' udtStyle.ShawlType: 1 standard, 2 lapel, 3 notched lapel.
    Friend Enum eShawlType
        Standard = 1
        LapelShawl = 2
        NotchedLapelShawl = 3
    End Enum

    ' udtGlobal.iUnits: 1 is metric.
    Friend Enum eUnits
        eInches = 0
        eCentimeters = 1
    End Enum

    ' udtStyle.HemShape: 1 is the straight hem.
    Friend Enum eSkirtbackStyle
        Straight = 1
    End Enum

    ' udtStyle.WaistFit: 3 is unfitted (straight).
    Friend Enum WaistFit
        Straight = 3
    End Enum

End Module
