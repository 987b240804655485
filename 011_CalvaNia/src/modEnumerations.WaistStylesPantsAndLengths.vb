Option Strict Off
Option Explicit On

Partial Module modEnumerations

    Friend Enum WaistStyleIn
        Standard = 1
        Facing = 2
        RFacing = 3
        Casing = 4
        BulletCasing = 5
        SquareElastic = 6
        NoWaistBand = 7
        Fold = 8
        Sailor = 9
        DoubleLoop = 10
    End Enum

    Friend Enum PantStyles
        Regular = 1
        StraightNarrow = 2
        webStraightSlashCut = 3
    End Enum

    Friend Enum PantHemlineStyle
        Rolled = 1
    End Enum

    Friend Enum ENUMLayers
        lsdStyleText = 1
    End Enum


    Friend Enum Length
        FullBust = 1
        Micro = 2
        Tunic = 3
        BelowKnee = 4
        FullLength = 5
        Trench = 6
    End Enum

    Friend Enum Collections
        [Single] = 1
        DrapeFull = 2
        DrapeHalfLining = 3
    End Enum

    ' gActiveCAD.SetLayer([Or].All, n): -1 stands for every entity.
    Friend Enum [Or]
        All = -1
    End Enum

End Module
