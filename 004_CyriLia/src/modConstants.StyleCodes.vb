Option Strict Off
Option Explicit On

Partial Module modConstants

    ' Dart counts as udtStyle.FDarts/BDarts and NumFTorsoDarts hold them (NONE sets the count to zero).
    Friend Const NONE As Integer = 0
    Friend Const ONE As Integer = 1
    Friend Const TWO As Integer = 2
    Friend Const THREE As Integer = 3

    ' Upper dart types by letter, indexes of UFDartBtns/UBDartBtns: the lateral neck dart A is
    ' dart type 0, the others follow in letter order.
    Friend Const UDARTA As Integer = 0
    Friend Const UDARTB As Integer = 1
    Friend Const UDARTC As Integer = 2
    Friend Const UDARTG As Integer = 6

    ' udtStyle.PantLegStyle of the "Tapered" leg cut (optLegCut2.Tag).
    Friend Const Pant_Tapered As Integer = 2

    ' Style codes as the design forms' option buttons hold them in their Tag, named after the
    ' buttons' captions.

    ' udtStyle.CollarStyle
    Friend Const CONVERTIBLE_COLLAR As Integer = 1
    Friend Const SHIRT_COLLAR As Integer = 2
    Friend Const CROSSOVER_COLLAR As Integer = 3
    Friend Const MANDARIN_COLLAR As Integer = 4
    Friend Const BAND_COLLAR As Integer = 5
    Friend Const NEHRU_COLLAR As Integer = 6
    Friend Const KNIT_BAND As Integer = 8
    Friend Const TURTLE_NECK As Integer = 9
    Friend Const TAB_COLLAR As Integer = 11
    Friend Const RUFFLE_COLLAR As Integer = 12
    Friend Const FLAT_COLLAR As Integer = 13
    Friend Const PETER_PAN_COLLAR As Integer = 14
    Friend Const OFF_SHOULDER_COLLAR As Integer = 15
    Friend Const FITTED_HOOD As Integer = 16
    Friend Const SAILOR_COLLAR As Integer = 19
    Friend Const ITALIAN_COLLAR As Integer = 21
    Friend Const FLOUNCE_COLLAR As Integer = 22
    Friend Const VEE_RIBBING_COLLAR As Integer = 23
    Friend Const DARTED_COLLAR As Integer = 30
    Friend Const INSET_COWL_COLLAR As Integer = 31
    Friend Const WRAPPED_TIE_COLLAR As Integer = 32
    Friend Const STAND_FALL_COLLAR As Integer = 36
    Friend Const SPORT_COLLAR As Integer = 37
    Friend Const SPORT_HOOD As Integer = 39
    Friend Const MOCK_TURTLE_NECK As Integer = 41

    ' udtStyle.GodetStyle
    Friend Const GODET_TRIANGULAR As Integer = 1
    Friend Const GODET_SEMI As Integer = 2
    Friend Const GODET_CIRCLE As Integer = 3

    ' udtStyle.HemlineTreatment (optHem Tags: Band 2, Godets 6, Handkerchief 7, Ribbing 8).
    Friend Const HEM_BAND As Integer = 2
    Friend Const FLOUNCE_HEM As Integer = 7
    Friend Const GODET_HEM As Integer = 6
    Friend Const RIBBING_HEM As Integer = 8

    ' udtStyle.LPocket
    Friend Const ZIP_POUCH As Integer = 1
    Friend Const WELT_POCKET As Integer = 2
    Friend Const INSEAM_POCKET As Integer = 3
    Friend Const SLASH_POCKET As Integer = 8
    Friend Const FRONT_HIP_POCKET As Integer = 10

    ' udtStyle.SleeveCuff
    Friend Const PETAL_CUFF As Integer = 15
    Friend Const TIE_CUFF As Integer = 17
    Friend Const PLEATED_CUFF As Integer = 18
    Friend Const SHIRT_CUFF As Integer = 19

    ' udtStyle.SleeveStyle
    Friend Const PETAL_SLEEVE As Integer = 4
    Friend Const BELL_SLEEVE As Integer = 5
    Friend Const SPLIT_SLEEVE As Integer = 6
    Friend Const PUFF_SLEEVE As Integer = 8
    Friend Const DARTED_SPLIT_SLEEVE As Integer = 9
    Friend Const COWL_SLEEVE As Integer = 10
    Friend Const PLEATED_SLEEVE As Integer = 11
    Friend Const BISHOP_SLEEVE As Integer = 12
    Friend Const FLANGE_SLEEVE As Integer = 15
    Friend Const OFF_SHOULDER_SLEEVE As Integer = 17
    Friend Const LEG_O_MUTTON_SLEEVE As Integer = 18
    Friend Const LANTERN_SLEEVE As Integer = 19
    Friend Const SHORT_CAP_SLEEVE As Integer = 21
    Friend Const RUCHED_SLEEVE As Integer = 23
    Friend Const FITFLARE_SLEEVE As Integer = 24
    Friend Const FLARED_GORED_SLEEVE As Integer = 26
    Friend Const SHORT_FLANGE_SLEEVE As Integer = 27
    Friend Const HALF_CIRCLE_SLEEVE As Integer = 28
    Friend Const OVERSIZED_SLEEVE As Integer = 29

    ' udtStyle.BNeckline, as the back neckline buttons (optBNeck1..9) tag them: Scoop 2,
    ' Straight Vee 3, Boat 4, Curved Vee 5, Square 6, Racing 7.
    Friend Const BNscoop As Integer = 2
    Friend Const BNvee As Integer = 3
    Friend Const BNboat As Integer = 4
    Friend Const BNcurvedvee As Integer = 5
    Friend Const BNsquare As Integer = 6
    Friend Const BNracingback As Integer = 7

    ' Hem sections the hem-allowance routines draw (as the sibling libraries number them).
    Friend Const eFrontSection As Integer = 1
    Friend Const eFrontFourthSection As Integer = 2
    Friend Const eBackSection As Integer = 3
    Friend Const eBackFifthSection As Integer = 4

    ' udtStyle.HemlineSweep that switches the skirts to their flared versions (optHemSweep2,
    ' "Flared").
    Friend Const CIRCLE_SWEEP As Integer = 2

    ' udtStyle.SleeveStyle, continued (optSleeve Tags: Binding 1, Set In 2, Darted Cap 3, Full Cap 7,
    ' Circle 13, Juliet 14, Slit 22, Ruffle 25, Center Placket 40; the raglan sleeve is 32 as
    ' modEnableByStyle sets it). Sleeves with no button take their modConstants codes (TwoPcCurvedSlv 30,
    ' ThreePcCurvedSlv 31, ShapedTwoPcSlv 41, PuffedCapSlv 42), the rest codes no button uses.
    Friend Const BOUND_ARMHOLE As Integer = 1
    Friend Const FITTED_SLEEVE As Integer = 2
    Friend Const DARTED_CAPSLEEVE As Integer = 3
    Friend Const CAP_SLEEVE As Integer = 7
    Friend Const COLUMN_SLEEVE As Integer = 13
    Friend Const KIMONO_SLEEVE As Integer = 14
    Friend Const TWO_PC_SLIT_SLEEVE As Integer = 22
    Friend Const BEND_RUFFLE_SLEEVE As Integer = 25
    Friend Const NEW_FITTED_SLEEVE As Integer = 41
    Friend Const TWO_PC_CURVED_SEAM_SLEEVE As Integer = 30
    Friend Const RAGLAN_SLEEVE As Integer = 32
    Friend Const CURVED_SEAM_SLEEVE As Integer = 31
    Friend Const PUFF_CAP_SLEEVE As Integer = 42
    Friend Const FULCHETTE_SLEEVE As Integer = 35
    Friend Const HOODED_SLEEVE As Integer = 36
    Friend Const WARM_UP_BAND As Integer = 37
    Friend Const FITTED_SLEEVE_ZIP As Integer = 38
    Friend Const TWO_PIECE_BUTTERFLY_SLEEVE As Integer = 39
    Friend Const SLEEVE_PLACKET As Integer = 40
    Friend Const TUNIC_SLEEVE As Integer = 43

    ' udtStyle.SleeveCuff, continued (optSlvCuff Tags: Barrel 1, French 2, Band 3, Western 4,
    ' Flounce 5, Offset 6, Roll Up 7, Ribbing 8, Wing 9, Handkerchief 10, Stand Out 11, Angled 12,
    ' Tab 13, Mock French 14, Ruffle 16); the facings have no button.
    Friend Const BARREL_CUFF As Integer = 1
    Friend Const FRENCH_CUFF As Integer = 2
    Friend Const KNIT_CUFF As Integer = 3
    Friend Const WESTERN_CUFF As Integer = 4
    Friend Const FLOUNCED_CUFF As Integer = 5
    Friend Const OFFSET_FLOUNCED_CUFF As Integer = 6
    Friend Const HOLLYWOOD_FACING As Integer = 7
    Friend Const DRAWSTRING_CUFF As Integer = 8
    Friend Const WING_OFF_CUFF As Integer = 9
    Friend Const HANDKERCHIEF_CUFF As Integer = 10
    Friend Const STANDOUT_CUFF As Integer = 11
    Friend Const ANGLED_CUFF As Integer = 12
    Friend Const TABBED_CUFF As Integer = 13
    Friend Const MOCK_FRENCH_CUFF As Integer = 14
    Friend Const RUFFLE_CUFF_FACING As Integer = 16
    Friend Const SLEEVE_CUFF_FACING As Integer = 21
    Friend Const SELVAGE_SLEEVE_FACING As Integer = 22
    Friend Const NONE_SPORT_BAND As Integer = 23

    ' udtStyle.SleevePlacket.
    Friend Const PLACKET_TAILORED As Integer = 1
    Friend Const PLACKET_BIASBOUND As Integer = 2
    Friend Const PLACKET_FACED As Integer = 3

    ' udtStyle.CollarStyle, continued (optCollar Tags: No Collar 0, Wing Tip 7, Bow Tie 10, Loose
    ' Hood 17, Vee Neck 18, Inset Sailor 20, Square Neck 25, Ribbing 29, Draped 33, Gathered 35,
    ' Binding 38, Henley 40); collars with no button take codes no button uses.
    Friend Const EMPTY_COLLAR As Integer = 0
    Friend Const WING_COLLAR As Integer = 7
    Friend Const TIE_COLLAR As Integer = 10
    Friend Const DRAPED_HOOD As Integer = 17
    Friend Const VNECK_COLLAR As Integer = 18
    Friend Const SAILOR_INSET_COLLAR As Integer = 20
    Friend Const SQUARE_NECK As Integer = 25
    Friend Const RIBBING_NECKLINE As Integer = 29
    Friend Const COWL_DRAPE As Integer = 33
    Friend Const GATHERED_NECK_FACING As Integer = 35
    Friend Const SELVAGE_FACING As Integer = 38
    Friend Const TAB_SELVAGE_FACING As Integer = 40
    Friend Const CUT_ON_BAND_COLLAR As Integer = 42
    Friend Const MOCK_FLAT_COLLAR As Integer = 43
    Friend Const PLEATED_COLLAR As Integer = 44
    Friend Const SQUARE_TAB_COLLAR As Integer = 45
    Friend Const TRIANGLE_DRAPE_COLLAR As Integer = 46
    Friend Const VEE_NOTCHED_COLLAR As Integer = 47
    Friend Const VEE_STAR_COLLAR As Integer = 48
    Friend Const VEE_WING_COLLAR As Integer = 50
    Friend Const VEE_CLOVER_COLLAR As Integer = 51

    ' udtStyle.LPocket, continued: Control 4; the bagged pockets (Trouser 5, Western 6, Scoop 7,
    ' Jeans 9) all draw the pocket bag.
    Friend Const CONTROL_BAG As Integer = 4
    Friend Const PADDED_BAG As Integer = 5
    Friend Const LINED_BAG As Integer = 6
    Friend Const UNLINED_BAG As Integer = 7
    Friend Const FLAP_BAG As Integer = 9

    ' udtStyle.HemlineTreatment, continued (optHem Tags: Ruffles 3, Flounce 4).
    Friend Const STRAIGHT_RUFFLES As Integer = 3
    Friend Const CIRCULAR_RUFFLES As Integer = 4

    ' udtStyle.Styleline (optBraStyleline Tags: Straight 1, Vee Front 2, Bra Top 3).
    Friend Const PRINCESS_STYLE As Integer = 1
    Friend Const V_STYLE As Integer = 2
    Friend Const BRA_TOP_STYLE As Integer = 3

    ' udtStyle.UClosure (optClosure0 "No Closure") and udtStyle.BClosure: the zipped back is
    ' fastened, the plain back unfastened, the back opening (optBClosure5) split.
    Friend Const UCLOSED_NONE As Integer = 0
    Friend Const Aunfastened As Integer = 0
    Friend Const Afastened As Integer = 1
    Friend Const SPLIT_CLOSURE As Integer = 5

    ' giComponentFlag while body and lower (panty) pieces are drafted: PatternOptions body 1 and
    ' lower pieces 5.
    Friend Const BODY_DART As Integer = 1
    Friend Const PANTY_DART As Integer = 5

    ' giGarmentType of a bottom piece (pants).
    Friend Const BOTTOM_PIECE As Integer = gtPants

    ' Layers SeparatePieces moves: the sleeve (lySleeve) and the facing (lyFacingFront, where
    ' GeneralFacing draws).
    Friend Const SEPARATE_SLEEVE As Integer = 119
    Friend Const SEPARATE_FACING As Integer = 129

    ' udtStyle.BNeckline, continued (optBNeck1 "Jewel"); the others have no button.
    Friend Const BNjewel As Integer = 1
    Friend Const BNcrew As Integer = 8
    Friend Const BNstraight As Integer = 11
    Friend Const BNsabrina As Integer = 12

    ' udtStyle.BDarts of the open (zipped) back, udtStyle.FNeckline of the tuxedo front and
    ' udtStyle.LeotardLegStyle of the maillot leg: no button sets them.
    Friend Const BZopenback As Integer = 3
    Friend Const FNTuxedoBC As Integer = 36
    Friend Const LLSmaillot As Integer = 7

    ' GetDrawingLength's length categories (1 short, 2 knee, 3 long) and udtStyle.ULength of the
    ' full-length (0, sheath) and beach-length leotard.
    Friend Const ALoshort As Integer = 1
    Friend Const ALoknee As Integer = 2
    Friend Const ALolong As Integer = 3
    Friend Const AFullLength As Integer = 0
    Friend Const ALombeach As Integer = 1

End Module
