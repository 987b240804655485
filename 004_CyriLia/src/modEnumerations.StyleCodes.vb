Option Strict Off
Option Explicit On

' The style-code enumerations the design, navigation and drafting modules compare udtStyle fields
' and giGarmentType with. Where a design form has option buttons for the field, each member
' holds the Tag of the button its name matches; members with no button take values no button
' uses, so they match only when code sets them.
Partial Module modEnumerations

    ' udtStyle.ArmholeType, as modEnableByStyle and modComboSettings set it: 0 strapless (halter,
    ' bandeau, spaghetti strap), 1 standard, 2 off-shoulder (tee shirt), 4 halter strap, 6 raglan,
    ' 7 dolman (modSleevesNavigation: 6 raglan, 7 dolman, 8 kimono sleeve).
    Friend Enum ArmholeTypes
        Strapless = 0
        Straight = 1
        Curved = 2
        Deep = 3
        Racer = 4
        Action = 5
        Dolman = 7
        DeepAction = 8
        ' The fitting shells' set-in armhole: their arm shape boxes move its armscye and their
        ' dimensions page gives set-in cap rows for types 1 and 2, so it is drafted as Straight.
        NonDrafted = Straight
    End Enum

    ' udtStyle.FDarts (optFDarts Tags: 0 none, 1 princess, 2 armscye princess, 4 side dart).
    Friend Enum FrontDartTypes
        None = 0
        PrincessSeam = 1
        SingleSide = 4
        SingleSideCenter = 6
        SingleSideFrontArmhole = 7
    End Enum

    ' udtStyle.FDarts of a large arm in the dolman sheath.
    Friend Enum ArmSize
        sLarge = 8
    End Enum

    ' udtStyle.BDarts (optBDarts Tags: 1 shoulder princess, 2 armscye princess).
    Friend Enum BackDartType
        PrincessSeam = 1
        ArmholeDart = 2
    End Enum

    ' udtStyle.KimonoStyle: 1 square joint (rounded underarm), 2 the gusseted joint
    ' (modDrawingsBack: KimonoStyle 2 draws the gusset).
    Friend Enum ArmStyle
        SqJnt = 1
        KnnJt = 2
    End Enum

    ' udtStyle.UClosure, indexes of UClosureBtns (optClosure Tags: 0 none, 1 front button,
    ' 2 front zipper, 3 back zipper, 4 side zipper). EnableClosures turns these five names on and
    ' off as the screens' buttons 0 to 4: lapels take the button front (Single Breasted on Skirts
    ' and Pants), the only closure the button box serves; the covered zipper, made a back middle
    ' zipper, the Back Zipper; the middle slit the centre front opening; the thong, no caption,
    ' the Side Zipper that Activewear hides.
    Friend Enum eFrontClosureType
        NoClosure = 0
        Lapels = 1
        MiddleSlit = 2
        CoveredZipper = 3
        Thong = 4
    End Enum

    ' udtStyle.BClosure: a covered (back) zipper gives MiddleZipper.
    Friend Enum eBackClosureType
        NoClosure = 0
        MiddleZipper = 1
    End Enum

    ' udtStyle.UClosure / LClosure of the fitting garments.
    Friend Enum UClosureTypes
        BackZipper = 3
    End Enum

    Friend Enum ClosureType
        Button = 1
        HiddenZipper = 2
    End Enum

    ' giGarmentType of garments this library shares code for; Pants is this library's pants.
    Friend Enum AppTypes
        Pants = gtPants
        Tunic = 21
        Jacket = 22
        Shrug = 23
        Bodysuit = 24
        Pajama = 25
        Romper = 26
    End Enum

    ' giGarmentType in the sloper drafts: the bodysuit is drafted in activewear, the bottoms in pants.
    Friend Enum GarmentSet
        Top = gtSloper
        Bottom = gtPants
        Bodysuit = gtActivewear
    End Enum

    ' giGarmentType of the make-up (hem) settings.
    Friend Enum eMakeUpType
        Pants = gtPants
        Skirts = gtSkirt
        Shirts = gtActivewear
    End Enum

    ' udtStyle.SkirtWrapShape / CbBackStyle / HemShape: 1 is Straight on each (optCbBack1, optHemShape1).
    Friend Enum eSkirtbackStyle
        Straight = 1
    End Enum

    ' udtStyle.LeotardLegStyle (optLeg Tags 1..6); these three have no button.
    Friend Enum eLeotardLegStyle
        Microfiber = 8
        Shortie = 9
        Skimpy = 10
    End Enum

    Friend Enum LeotardLegStyles
        HipCut = 1
    End Enum

    ' udtStyle.LDarts (optLDarts Tag 0 "None").
    Friend Enum eLDarts
        None = 0
    End Enum

    ' udtStyle.BraUpperCupStyle (1 full cup, 2 strap tab, 3 demi cup).
    Friend Enum StrapStyleBra
        [Single] = 1
        [Double] = 2
        Skip = 3
    End Enum

    ' udtStyle.BraLowerBand (1 full band, 2 partial band).
    Friend Enum BandStyleBra
        [Single] = 1
        [Double] = 2
    End Enum

    ' udtStyle.BraBackStyle (1 Scoop).
    Friend Enum FittingBraBackStyles
        Scoop = 1
    End Enum

    ' udtStyle.FNeckline / BNeckline: the funnel neckline (Tag 16).
    Friend Enum FrontNecklineTypes
        Turtleneck = 16
    End Enum

    Friend Enum BackNecklineTypes
        Turtleneck = 16
    End Enum

    Friend Enum NecklineStyles
        Jewel = 1
    End Enum

    ' udtStyle.BNeckline (optBNeck6 "Square").
    Friend Enum eBNeckline
        SquareNeck = 6
    End Enum

    ' udtStyle.LStyle (0 no skirt, 1 classic).
    Friend Enum eSkirtStyleType
        Classic = 1
    End Enum

    Friend Enum SkirtTypes
        NoSkirt = 0
        Classic = 1
    End Enum

    ' udtStyle.ULength of the short skirt lengths.
    Friend Enum eNodeTypeMp
        LengthMini = 1
        LengthKnee = 2
    End Enum

    Friend Enum UWaistLengthTypes
        None = 0
    End Enum

    ' udtStyle.SleeveStyle of the fitting garments (optSleeve0 "No Sleeve", optSleeve2 "Set In").
    Friend Enum FittingSleeveStyles
        NoSleeve = 0
        Set_In = 2
    End Enum

    ' udtStyle.SleeveSeam (1 Tapered).
    Friend Enum TaperStyles
        Tapered = 1
    End Enum

    ' udtStyle.PantLegStyle (optLegCut1 "Slim Cut").
    Friend Enum PantLegStyles
        Slim_Cut = 1
    End Enum

    ' udtStyle.PantLenOption (optPantLength5 "Pant").
    Friend Enum ePantLenOption
        PantLength = 5
    End Enum

    ' udtStyle.HemlineSweep (1 Straight).
    Friend Enum HemlineSweepStyles
        Straight = 1
    End Enum

    ' udtStyle.SleeveStyle codes of sleeves drafted in the sibling libraries. Set In (2), Puff (8)
    ' and Dolman (33, DolmanSlv, which the Dolman style sets) are this library's own; the others
    ' have no button here.
    Friend Enum jSleeveStyle
        jLongSleeve = 2
        jPuffSleeve = 8
        jAnotherWebbing = 101
        jChristySleeve = 102
        jClassicDrape = 103
        jDanceSleeve = 104
        jDolmanSleeve = 33
        jDropTieSleeve = 106
        jElbowLength = 107
        jEmpireTieON = 108
        jEmpireSleeve = 109
        jFrenchRoll = 110
        jHalfSleeve = 111
        jJetaSleeve = 112
        jModifiedJetaWSatSleeve = 113
        jOffShoulderTieOnSleeve = 114
        jRafflesSleeve = 115
        jRaglan_2piece = 116
        jRaglanDrape = 117
        jRaglanHalf = 118
        jRoundSleeve = 119
        jSpangleRaglanSleeve = 120
        jSquareSleeve = 121
        jStretchCapSleeve = 122
        jTunicSleeve = 123
        jWovenSleeve = 124
        jV_NECK_TANK_BODY = 125
    End Enum

    ' udtGlobal.ModuleType, numbered as the suite's module types (010 ModuleTypes).
    Friend Enum Cameo3DModuleType
        Base = 1
        Tag = 2
        Rule = 3
        MTF = 4
        Nest = 5
        Layout = 6
    End Enum

End Module
