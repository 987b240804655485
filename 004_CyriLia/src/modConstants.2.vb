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

    ' udtStyle.HemlineTreatment
    Friend Const HEM_BAND As Integer = 2
    Friend Const FLOUNCE_HEM As Integer = 4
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

End Module
