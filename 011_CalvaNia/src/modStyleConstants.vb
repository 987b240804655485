Option Strict Off
Option Explicit On

''' <summary>
''' Constants the drafting modules name without a module: piece, layer, garment and option codes
''' (numbered in the order each caller group first names them) and the fractions of an inch.
''' </summary>
Module modStyleConstants

    ' AllFormSettings.vb: garment types as modGlobals.Garment (the kids', nursing and garter types of the
    ' sibling programs are none of this program's, so below zero; the men's pant is the jumpsuit, whose screen
    ' has no hem sweep, kick pleat or pleat width and has No Waistline), option numbers as the buttons' Tags.
    Friend Const MENS_PANT As Integer = 5
    Friend Const DRESS As Integer = 3
    Friend Const NURSING_TOP As Integer = -2
    Friend Const LADIES_PANT As Integer = 6
    Friend Const KIDS_PANT As Integer = -3
    Friend Const GATHERED As Integer = 3
    Friend Const CBZIPPER As Integer = 1
    Friend Const GARTER As Integer = -4
    Friend Const LINEAR As Integer = 1
    Friend Const FITTED As Integer = 1
    Friend Const UNFITTED As Integer = 2
    Friend Const SEMIFITTED As Integer = 3
    Friend Const STRAIGHT As Integer = 1
    Friend Const NO_TRAIN As Integer = 0
    Friend Const SKIRT As Integer = 8
    Friend Const TRAINHEM_CONSTANT As Integer = 1
    Friend Const TRAINHEM_CONTOURED As Integer = 2
    Friend Const TRAINHEM_SHAPED As Integer = 3
    Friend Const TRAINWAIST_CONSTANT As Integer = 1
    Friend Const TRAINWAIST_SHAPED As Integer = 2
    Friend Const TRAINWAIST_CONSTSHAPED As Integer = 3
    Friend Const BUSTLE_TRAIN As Integer = 2
    Friend Const EVENING_TRAIN As Integer = 1
    Friend Const TAPERED As Integer = 3
    Friend Const FLARED As Integer = 2
    Friend Const OVAL As Integer = 4
    Friend Const NODART As Integer = 0
    Friend Const BACKNODART As Integer = 0

    ' modSheathsBothSides.vb (the left pattern is body side 0, whose dart point GetFrontDartPoint sets)
    Friend Const FIT_FITTED As Integer = 1
    Friend Const RIGHT_PATTERN_NUM As Integer = 2
    Friend Const FIT_SEMI_FITTED As Integer = 3
    Friend Const PIECE_BODICE_FRONT As Integer = 4
    Friend Const PIECE_SKIRT_FRONT As Integer = 5
    Friend Const LEFT_PATTERN_NUM As Integer = 0
    Friend Const PIECE_BODICE_BACK As Integer = 7
    Friend Const PIECE_SKIRT_BACK As Integer = 8
    Friend Const PIECE_SKIRT_FRONT_GODET As Integer = 9
    Friend Const PIECE_YOKE_FRONT_RIGHT As Integer = 10
    Friend Const PIECE_YOKE_FRONT_LEFT As Integer = 11
    Friend Const BRIDAL As Integer = 12

    ' modStrappedSheaths.vb
    Friend Const FrontBodice As Integer = 1
    Friend Const FittedBodice As Integer = 2
    Friend Const DUSTER As Integer = 3
    Friend Const UNDERWEAR As Integer = 4
    Friend Const BackBodice As Integer = 5
    Friend Const FullHemline As Integer = 6
    Friend Const SideFrontBodice As Integer = 7
    Friend Const SideBackBodice As Integer = 8

    ' modJacketStyles.vb
    Friend Const Wide As Integer = 1
    Friend Const BackPanel As Integer = 2
    Friend Const DoubleFlare As Integer = 3
    Friend Const SingleSnaps As Integer = 4
    Friend Const DoubleSnaps As Integer = 5

    ' modSkirtsYoked.vb: the yoke layers GetLayer gives the yoke pieces (9 to 12).
    Friend Const COLUMN_YOKE_FRONT As Integer = lyYFront
    Friend Const COLUMN_YOKE_BACK As Integer = lyYBack
    Friend Const COLUMN_YOKE_SS_F As Integer = lyYSFront
    Friend Const COLUMN_YOKE_SS_B As Integer = lyYSBack

    ' modSheathHalters.vb
    Friend Const CONST_LAYER_PIECE As Integer = 1
    Friend Const CONST_STRAIGHT_WAIST As Integer = 2
    Friend Const CONST_FRONT_PIECE As Integer = lyUFront
    Friend Const CONST_GOWN As Integer = 4
    Friend Const CONST_SHOULDER_PRINCESS_DART As Integer = 5
    Friend Const CONST_Scoop As Integer = 6
    Friend Const CONST_HALTER As Integer = 7
    Friend Const CONST_CURVED_WAIST As Integer = 8
    Friend Const CONST_FLARE As Integer = 9
    Friend Const CONST_LAYER_LINING As Integer = 2
    Friend Const CONST_BACK_PIECE As Integer = lyUBack
    Friend Const CONST_TEXT_HEIGHT As Double = 0.25
    Friend Const CONST_LAYER_STRAPS As Integer = lyStraps2
    Friend Const CONST_STRAPS As Integer = lyStraps2
    Friend Const CONST_DRESS As Integer = 14
    Friend Const CONST_SHORT As Integer = 15
    Friend Const CONST_TO_FLOOR As Integer = 16
    Friend Const CONST_SIDE_FRONT_PIECE As Integer = 17
    Friend Const CONST_SIDE_BACK_PIECE As Integer = 18

    ' modDrawBodiceDarts.vb
    Friend Const CURVED As Integer = 1

    ' modDecoSheaths.vb
    Friend Const SPECIAL_LENGTH As Integer = 1
    Friend Const DeepVN As Integer = 2
    Friend Const CircleYokeShape As Integer = 3
    Friend Const TwoCenterDarts As Integer = 4

    ' modCollectionsHemTreatments.vb
    Friend Const UCFrontNum As Integer = 1
    Friend Const UCBackNum As Integer = 2
    Friend Const USFrontNum As Integer = 3
    Friend Const QUARTER_INCH As Double = 0.25
    Friend Const EIGHTH_INCH As Double = 0.125

    ' modSlackStyles.vb
    Friend Const QTR_INCH As Double = 0.25
    Friend Const PANTS_LOW_WAIST As Integer = 1
    Friend Const PULL_ON_WAIST As Integer = 2
    Friend Const ELASTIC_WAISTLINE As Integer = 3
    Friend Const ZERO_DARTS As Integer = 4
    Friend Const FACED_WAIST As Integer = 5
    Friend Const ONE_DART As Integer = 6
    Friend Const TWO_DARTS As Integer = 7
    Friend Const THREE_DARTS As Integer = 8
    Friend Const UEST_FITTED As Integer = 9
    Friend Const SMALLBUTTON As Integer = 10
    Friend Const FINISHED_LENGTH As Integer = 11
    Friend Const ROLLED_BOTTOM As Integer = 12
    Friend Const TROUSERS As Integer = 13
    Friend Const THREE_QUARTER_PANTS As Integer = 14
    Friend Const FOUR_FIFTHS_PANTS As Integer = 15

    ' modSlackStyles.NoSideseamSlacks.vb

    ' modJacketLinings.vb: the lining pieces take the facing layers their skirts and hems are drawn on.
    Friend Const Facing_F_LAYER As Integer = lyFacingFront
    Friend Const Facing_SIDE_F_LAYER As Integer = lyFacingSideFront
    Friend Const FULL_CIRCLE As Integer = 3
    Friend Const NO_FULLNESS As Integer = 4
    Friend Const Facing_SIDE_B_LAYER As Integer = lyFacingSideBack
    Friend Const Facing_B_LAYER As Integer = lyFacingBack
    Friend Const UCLOSURE_CF_WRAP As Integer = 7

    ' modCollectionsFacings.vb
    Friend Const HALF_INCH As Double = 0.5

    ' modShirtStyles.vb
    Friend Const LAYCOLOR As Integer = 1
    Friend Const HEM_BLOUSE_US As Integer = 2
    Friend Const NAME_TEXT As Integer = lyUFront
    Friend Const LAYCOLORBACK As Integer = 2
    Friend Const HIP_FIT As Integer = 5
    Friend Const PEPLUM As Integer = 6
    Friend Const LAYWAISTBAND As Integer = NAME_TEXT + 33

    ' modNecklineClosuresBack.vb
    Friend Const INCH_EIGHT As Double = 0.125
    Friend Const ONE_INCH As Double = 1.0
    Friend Const POINT_ONE As Double = 0.1

    ' modNotchedCollars.vb
    Friend Const LAY_FRONTFACING As Integer = lyFacingFront
    Friend Const LAY_BACKFACING As Integer = lyFacingBack
    Friend Const LAY_UCOLLAR As Integer = lyUCollar
    Friend Const LAY_UNDERCOLLAR As Integer = lyLCollar
    Friend Const LAY_UFRONT As Integer = lyUFront

    ' modSkirtStyles.PullOnAndHipHugger.vb: the skirt front and back, drawn in colLFront and colLBack.
    Friend Const LNFrontLayer As Integer = lyLFront
    Friend Const LNBackLayer As Integer = lyLBack

    ' modStrapStyles.vb: the trench coat belt, drawn in colFBelt.
    Friend Const LayEx1 As Integer = lyFBelt

    ' modSheathSkirts.PanelBackFrenchDartActionPleat.vb
    Friend Const POINTTWOFIVE As Double = 0.25

    ' modSlackStyles.SailorAndBoyfriend.vb

    ' modPantLengths.vb
    Friend Const Pant_Tapered As Integer = 2

    ' modDrawShoulderlines.vb (no back neck button or back neck code is a round neck, an I-shaped or a tab back:
    ' they take codes the back necks leave free, so Jewel (1) draws its back darts, Boat (4) and Square (6)
    ' their shoulder lines)
    Friend Const brRoundNeck As Integer = 48
    Friend Const nrClosedFrontNeck As Integer = 2
    Friend Const nrFPleatsFoldUpNeck As Integer = 3
    Friend Const brIShaped As Integer = 20
    Friend Const brOvalNeck As Integer = 40 ' the back Oval code (BOvalNeck); 5 is Curved Vee
    Friend Const brTabBack As Integer = 21

    ' modDesignSettingsHTML.Collars.vb
    Friend Const cTuxedo As Integer = 1
    Friend Const cChinese As Integer = 2
    Friend Const cMandarin As Integer = 3
    Friend Const cMitteDblErect As Integer = 4
    Friend Const cDifference As Integer = 5
    Friend Const cNDCollar As Integer = 6
    Friend Const cClergy As Integer = 7
    Friend Const cJacketBody As Integer = 8
    Friend Const cShawl As Integer = 9

    ' modPeplumPrincessStyles.vb
    Friend Const cnUFL As Integer = 1
    Friend Const cnUFront As Integer = 2
    Friend Const cnUSFR As Integer = 3
    Friend Const cnUBL As Integer = 4
    Friend Const cnUBack As Integer = 5
    Friend Const cnUSBL As Integer = 6
    Friend Const cnUSBack As Integer = 7
    Friend Const cnUSSFL As Integer = 8
    Friend Const cnUSSBL As Integer = 9

    ' modDrawHemAllowances.vb
    Friend Const eFrontSection As Integer = 1
    Friend Const eFrontFourthSection As Integer = Sloper.FrontSide
    Friend Const eBackSection As Integer = Sloper.Back
    Friend Const eBackFifthSection As Integer = Sloper.BackSide
    Friend Const eFrontFifthSection As Integer = 5
    Friend Const eBackSixthSection As Integer = 6

    ' modJacketDolmanLinings.vb
    Friend Const idFacingFront As Integer = 1
    Friend Const idFacingSideFront As Integer = 2
    Friend Const idFacingSideBack As Integer = 3
    Friend Const idFacingBack As Integer = 4

    ' modSkirtStyles.SwirlAsymmetricalFacing.vb
    Friend Const sewLeftFront As Integer = lyLFront
    Friend Const layerFrontFacings As Integer = Sloper.FrontSide
    Friend Const sewRightFront As Integer = lyLSFront
    Friend Const sewWrapFacingFront As Integer = lyFacingFront
    Friend Const sewLeftBack As Integer = lyLBack

End Module
