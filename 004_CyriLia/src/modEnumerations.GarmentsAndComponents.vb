Option Strict Off
Option Explicit On

Partial Module modEnumerations

    ' Garment types as giGarmentType holds them (modConstants gt*, the toolbar tags).
    Friend Enum iGarment
        igSlopers = gtSloper
        igPants = gtPants
        iSkirts = gtSkirt
        iAccessories = gtAccessories
        igFoundation = gtFoundation
        igActivewear = gtActivewear
        iSwimwear = gtSwimwear
    End Enum

    ' udtGlobal.iUnits: 0 inches, 1 centimetres.
    Friend Enum enumUnits
        Inches = 0
        Centimeters = 1
    End Enum

    ' giComponentFlag: which piece group a design tab draws. The body is 1 and the lower pieces
    ' 5 (modShowAllPatterns), the sleeve 3 (cmbSleeveCapHeight); collar 2 and pocket 4 as the
    ' sibling libraries draw them.
    Friend Enum PatternOptions
        iTablePattern = 1
        iCollarPattern = 2
        iSleevePattern = 3
        iPocketPattern = 4
        iPantsPattern = 5
    End Enum

    Friend Enum iActivewearComponent
        iBodice = PatternOptions.iTablePattern
        iCollar = PatternOptions.iCollarPattern
        iSleeve = PatternOptions.iSleevePattern
        iPocket = PatternOptions.iPocketPattern
        iPants = PatternOptions.iPantsPattern
    End Enum

    Friend Enum iPantsComponent
        iPocket = PatternOptions.iPocketPattern
        iPants = PatternOptions.iPantsPattern
    End Enum

    Friend Enum iSkirtsComponent
        iPocket = PatternOptions.iPocketPattern
        iSkirt = PatternOptions.iPantsPattern
    End Enum

    ' Accessories draw with flag 1 (modShowAllPatterns); the pocket with 4.
    Friend Enum iAccessoriesComponent
        iBackgrnd = PatternOptions.iTablePattern
        iPocket = PatternOptions.iPocketPattern
    End Enum

    ' udtStyle.BraCupShape, the optBraShape0..4 Tags (Minimizer, Flat, Oval, Round, Roundest).
    ' modBraSlopers sets the bust curve from rounder to straighter in this order; only the
    ' order is known.
    Friend Enum CupShape
        StraightBand = 0
        DeepPoint = 1
        Point = 2
        MediumPoint = 3
        Round = 4
    End Enum

End Module
