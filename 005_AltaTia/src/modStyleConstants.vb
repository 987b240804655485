' Codes the drafting modules name without a module. Where the garment screens' option buttons
' carry a code (Tag) under a caption of the constant's name, the constant has that code; a
' None-like one is 0; the others are numbered past the known codes so they match no option.
Option Strict Off
Option Explicit On

Module modStyleConstants

    ' modDrawingsBack.RightSleeves.vb, compared with udtStyle.SleeveStyle (optSleeve tags)
    Friend Const FlaredSeam As Integer = 100
    Friend Const Economy As Integer = 101
    Friend Const Economy2 As Integer = 102
    Friend Const KimonoTwoPc As Integer = 103
    Friend Const KimonoSleeve As Integer = 104
    Friend Const Classic As Integer = 105
    Friend Const Casual As Integer = 106
    Friend Const ShapedTwoPc As Integer = 107
    Friend Const ShortCap As Integer = 21
    Friend Const PuffedPeasant As Integer = 108
    Friend Const CutOnCap As Integer = 16
    Friend Const AsianDiagonal As Integer = 109
    Friend Const Puff As Integer = 8
    Friend Const SleeveNotUsed As Integer = 110
    Friend Const Raglan As Integer = 21
    Friend Const CassockSleeve As Integer = 111
    Friend Const Pleated As Integer = 112
    Friend Const Slit As Integer = 113
    Friend Const Semi As Integer = 114
    Friend Const OffsetSleeve As Integer = 115
    Friend Const Juliet As Integer = 14
    Friend Enum SleeveMeas
        JulietPointed = 140
        FlangeSleeve = 141
    End Enum
    Friend Const SheenaSleeve As Integer = 117
    Friend Const OverarmSeamSleeve As Integer = 17
    Friend Const MuttonSleeve As Integer = 118
    Friend Const Ruffle As Integer = 119
    Friend Const ShortFlange As Integer = 27
    Friend Const SetIn As Integer = 2
    Friend Const Sleeveless As Integer = 120
    Friend Const PleatedSleeveless As Integer = 121
    Friend Const YokedSleeve As Integer = 122
    Friend Const Shrug As Integer = 123
    Friend Const KimonoNTB As Integer = 124
    Friend Const SleevelessStyle As Integer = 125
    Friend Const LongSleeve As Integer = 126
    Friend Const MedSleeve As Integer = 127
    Friend Const ElbowSleeve As Integer = 128
    Friend Const ShortSleeve As Integer = 129
    Friend Const PeasantSleeve As Integer = 24
    Friend Const FlaredSleeve As Integer = 5
    Friend Const TwoPc As Integer = 130
    Friend Const ThreePc As Integer = 131
    Friend Const DartedCap As Integer = 3
    Friend Const FlaredSingleSeam As Integer = 132

    ' modEnableByStyle.vb, compared with udtStyle.ArmholeType: the armhole 011's EnableArmShapeByStyle
    ' sets for the same styles (Sleeveless, vests, Tank 4; Poncho, capes 0; Raglan, Warm Up 6)
    Friend Const cnArmholeBodice As Integer = 4
    Friend Const cnArmholeNoArm As Integer = 0
    Friend Const cnArmholeRaglan As Integer = 6
    ' The next ones index option buttons by their Tag: optSleeve Raglan (slot 30, as DrawSleeve drafts it) and Facing 1, optRaglan
    ' One Piece 1, optBodLength Dress Length 0, optHemSweep Straight 1 and Flared 2, optHemShape
    ' Straight 1 and Rounded 6.
    Friend Const cnRaglanSleeve As Integer = 30
    Friend Const cnOnePiece As Integer = 1
    Friend Const cnNoWaist As Integer = 0
    Friend Const cnHemFlared As Integer = 2
    Friend Const cnHemStraight As Integer = 1
    Friend Const cnHemRound As Integer = 6
    Friend Const cnNoTreatment As Integer = 0
    Friend Const cnHemNone As Integer = 0
    Friend Const cnHemShorts As Integer = 109
    Friend Const cnHemPegged As Integer = 110
    Friend Const cnFacingSleeve As Integer = 1

    ' modNotchedCollars.vb, compared with udtStyle.BClosure (optBClosure tags)
    Friend Const iNOROLL As Integer = 100
    Friend Const iROLL As Integer = 101
    Friend Const iUNDERCOLLAR As Integer = 102

    ' modPatterns.vb, compared with udtStyle.YokeSeam (optYokeSeam tags)
    Friend Const YOK_CHEST As Integer = 3
    Friend Const YOK_SHOULD As Integer = 2
    Friend Const YOK_ARM As Integer = 1
    Friend Const YOK_NECK As Integer = 4

    ' modPatterns.vb, compared with udtStyle.FDarts and BDarts: the styleline options' Tags (No Styleline 0,
    ' Shoulder Princess 1, Armscye Princess 2), as the jackets' and jumpsuits' drafts number them
    Friend Const DRT_SHOULDER As Integer = 1
    Friend Const DRT_ARMSCYE As Integer = 2
    Friend Const DRT_FLAT_PATTERN As Integer = 0

    ' modPatterns.vb, compared with udtStyle.FNeckline (the Cowl option's Tag is 20, as modPatterns.DressBodices.vb and modPatterns.Jumpsuits.vb draw it)
    Friend Const NEK_HALTONE As Integer = 1
    Friend Const NEK_HALTTWO As Integer = 2
    Friend Const NEK_COWL As Integer = 20

    ' modPatterns.vb, compared with udtStyle.HemlineTreatment
    Friend Const HEM_NONE As Integer = 0

    ' modPatterns.vb, compared with udtStyleText.HemlineTreatment
    Friend Const GOD_TRIANG As Integer = 1
    Friend Const GOD_CIRCLE As Integer = 2
    Friend Const GOD_WHEEL As Integer = 3

    ' modPatterns.vb, compared with udtStyle.BClosure (optBClosure tags)
    Friend Const CLO_CBACK As Integer = 100

    ' modPatterns.vb, compared with udtStyle.StrapStyle
    Friend Const ST_STRAIGHT As Integer = 1

    ' modPatterns.vb, compared with udtGlobal.InterfaceStyle
    Friend Const INCAM As Integer = 1

    ' modPeplumStyles.vb, compared with udtStyleText.LStyle
    Friend Const PIECE_PEPLUM_B As Integer = 100
    Friend Const PIECE_L_SKIRT_F As Integer = 101
    Friend Const PIECE_PEPLUM_F As Integer = 102
    Friend Const PIECE_F_BELT As Integer = 103
    Friend Const PIECE_B_BELT As Integer = 104
    Friend Const PIECE_L_SKIRT_B As Integer = 105
    Friend Const PIECE_L_SKIRT_SIDE_F As Integer = 106
    Friend Const PIECE_L_SKIRT_SIDE_B As Integer = 107
    Friend Const PIECE_L_SKIRT_2ND As Integer = 108

    ' modSheathHemlineShapes.vb, compared with udtStyle.HemShape (optHemShape tags)
    Friend Const CONST_UFRONT As Integer = 100
    Friend Const CONST_NONE As Integer = 0
    Friend Const CONST_USFRONT As Integer = 101
    Friend Const CONST_STRAIGHT As Integer = 102
    Friend Const CONST_FRONTBACKPOINT As Integer = 103
    Friend Const CONST_PRINCESS As Integer = 104
    Friend Const CONST_SHAPED As Integer = 105
    Friend Const CONST_FREEFRONTHEM As Integer = 106
    Friend Const CONST_CFCBCURVED As Integer = 107
    Friend Const CONST_CFCBSQUARE As Integer = 108
    Friend Const CONST_BACKPOINT As Integer = 109
    Friend Const CONST_BACKFREEHEM As Integer = 110
    Friend Const CONST_UBACK As Integer = 111
    Friend Const CONST_USBACK As Integer = 112
    Friend Const CONST_SIDELEFT As Integer = 113
    Friend Const CONST_SIDERIGHT As Integer = 114
    Friend Const CONST_USSFRONT As Integer = 115
    Friend Const CONST_USFRONTSKIRTPANEL As Integer = 116
    Friend Const CONST_USFRONTPIECEPANEL As Integer = 117
    Friend Const CONST_LSFRONTSKIRTPANEL As Integer = 118
    Friend Const CONST_LSSFRONT As Integer = 119
    Friend Const CONST_LSFRONT As Integer = 120
    Friend Const CONST_SWEETHEART As Integer = 121
    Friend Const CONST_UNDERARMFRONTPIECE As Integer = 122
    Friend Const CONST_UNDERARMSIDEPIECE As Integer = 123
    Friend Const CONST_UNDERARMBACKPIECE As Integer = 124
    Friend Const CONST_LFRONT As Integer = 125
    Friend Const CONST_CFZIP As Integer = 126
    Friend Const CONST_UNDERARMPLEATPIECE As Integer = 5
    Friend Const CONST_USSBACK As Integer = 128
    Friend Const CONST_LSSBACK As Integer = 129
    Friend Const CONST_LSBACK As Integer = 130
    Friend Const CONST_LBACK As Integer = 131

    ' modShowAllPatterns.vb
    Friend Const eGeneric As Integer = 1
    Friend Const eLongLine As Integer = 2
    Friend Const ePoint As Integer = 3

End Module
