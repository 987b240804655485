' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modStyleConstants

    Friend Const cTuxedo As Integer = 1

    Friend Const cChinese As Integer = 2

    Friend Const cMandarin As Integer = 3

    Friend Const cMitteDblErect As Integer = 4

    Friend Const cDifference As Integer = 5

    Friend Const cNDCollar As Integer = 6

    Friend Const cClergy As Integer = 7

    Friend Const cJacketBody As Integer = 8

    Friend Const cShawl As Integer = 9

    Friend Const CURVED As Integer = 1

    Friend Const STRAIGHT As Integer = 13

    Friend Const brRoundNeck As Integer = 1

    Friend Const nrClosedFrontNeck As Integer = 2

    Friend Const nrFPleatsFoldUpNeck As Integer = 3

    Friend Const brIShaped As Integer = 4

    Friend Const brOvalNeck As Integer = 5

    Friend Const brTabBack As Integer = 6

    Friend Const idFacingSideFront As Integer = lyFacingSideFront

    Friend Const idFacingFront As Integer = lyFacingFront

    Friend Const idFacingSideBack As Integer = lyFacingSideBack

    Friend Const idFacingBack As Integer = lyFacingBack

    Friend Const Pant_Tapered As Integer = 2

    Friend Const CONST_LAYER_PIECE As Integer = 1

    Friend Const CONST_STRAIGHT_WAIST As Integer = 3

    Friend Const CONST_FRONT_PIECE As Integer = lyUFront

    Friend Const CONST_DRESS As Integer = 14

    Friend Const CONST_SHORT As Integer = 15

    Friend Const CONST_GOWN As Integer = eGarmentType.Jumpsuit

    Friend Const CONST_TO_FLOOR As Integer = 1

    Friend Const CONST_SIDE_FRONT_PIECE As Integer = 17

    Friend Const CONST_SHOULDER_PRINCESS_DART As Integer = DRT_SHOULDER

    Friend Const CONST_Scoop As Integer = 6

    Friend Const CONST_LAYER_LINING As Integer = 2

    Friend Const CONST_BACK_PIECE As Integer = lyUBack

    Friend Const CONST_TEXT_HEIGHT As Double = 0.25

    Friend Const CONST_SIDE_BACK_PIECE As Integer = lyUSBack

    Friend Const CONST_LAYER_STRAPS As Integer = lyStraps2

    Friend Const CONST_STRAPS As Integer = lyStraps2

    Friend Const LNFrontLayer As Integer = lyLFront

    Friend Const sewLeftFront As Integer = lyLFront

    Friend Const sewLeftBack As Integer = lyLBack

    Friend Const layerFrontFacings As Integer = Sloper.FrontSide

    Friend Const sewRightFront As Integer = lyLSFront

    Friend Const sewWrapFacingFront As Integer = lyFacingFront

    Friend Const LNBackLayer As Integer = lyLBack

    Friend Const QTR_INCH As Double = 0.25

    Friend Const TROUSERS As Integer = 13

    Friend Const THREE_QUARTER_PANTS As Integer = 14

    Friend Const FOUR_FIFTHS_PANTS As Integer = 15

End Module
