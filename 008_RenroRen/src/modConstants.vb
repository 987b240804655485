''' <summary>
''' Holds the program's shared named codes: image paths for coloured border logos in three sizes,
''' and integer codes for levels, figures, garment parts and styles, file types, print actions,
''' drawing objects, DXF colours and body measurements. Everything is a Const except LineStyleArray,
''' a module-level array filled from the LineStyle constants. Most lists restart their numbering at
''' 0 or 1, so the same integer names different things in different lists, and a value has meaning
''' only alongside the list its field is read against. Several lists are declared out of numeric
''' order yet still cover an unbroken range of values.
''' </summary>
Module modConstants

    'Border logo images (small)
    Friend Const sBlueBorder = "images/grdBlue.png"
    ''' <summary>
    ''' Each colour keeps the same file stem in all three sizes, differing only by a Lg or XLg
    ''' suffix before .png, e.g. grdRed.png, grdRedLg.png and grdRedXLg.png. The paths are relative
    ''' with forward slashes, so they resolve against whatever base folder the loading code applies.
    ''' </summary>
    Friend Const sRedBorder = "images/grdRed.png"
    Friend Const sGreenBorder = "images/grdGreen.png"
    Friend Const sGoldBorder = "images/grdGold.png"
    Friend Const sGrayBorder = "images/grdGray.png"

    'Border logo images (large)
    Friend Const sBlueBorderLg = "images/grdBlueLg.png"
    Friend Const sRedBorderLg = "images/grdRedLg.png"
    Friend Const sGreenBorderLg = "images/grdGreenLg.png"
    Friend Const sGoldBorderLg = "images/grdGoldLg.png"
    Friend Const sGrayBorderLg = "images/grdGrayLg.png"

    'Border logo images (extra large)
    Friend Const sBlueBorderXLg = "images/grdBlueXLg.png"
    Friend Const sRedBorderXLg = "images/grdRedXLg.png"
    Friend Const sGreenBorderXLg = "images/grdGreenXLg.png"
    Friend Const sGoldBorderXLg = "images/grdGoldXLg.png"
    Friend Const sGrayBorderXLg = "images/grdGrayXLg.png"

    ''Level Codes
    Friend Const VELROVEX7 = 1
    ''' <summary>
    ''' Level codes start at 1, with VELROVEX7 at 1 and BRITELOR7 highest at 6, so a level value of
    ''' 0 matches none of them.
    ''' </summary>
    Friend Const VELSANIA7 = 2
    Friend Const CYVERA7 = 3
    Friend Const BLB7 = 4
    Friend Const FENTEVEX7 = 5
    Friend Const BRITELOR7 = 6

    'Figure Type Codes
    Friend Const figWomen = 0
    ''' <summary>
    ''' Figure codes start at 0 (figWomen), unlike the garment type codes below that start at 1, so
    ''' a zero figure value is a real selection, not an empty one.
    ''' </summary>
    Friend Const figMen = 1
    Friend Const figChildren = 2

    'Stretch Type codes
    Friend Const stNoStretch = 0
    ''' <summary>
    ''' Stretch codes run from stNoStretch at 0 to stRib at 8 with no gaps.
    ''' </summary>
    Friend Const stWoven = 1
    Friend Const stStable = 2
    Friend Const stModerate = 3
    Friend Const stStretchy = 4
    Friend Const stSuper = 5
    Friend Const stTwoWay = 6
    Friend Const stFourWay = 7
    Friend Const stRib = 8

    ''Jump Suit OverLay Constraints
    Friend Const jmpClassic = 1
    Friend Const jmpPrincess = 2
    Friend Const jmpGathered = 3
    Friend Const jmpCulottes = 4

    'Axis
    Friend Const XIndex0 = 0 'Intersect Vertical Axis
    ''' <summary>
    ''' Each XIndex constant equals its own suffix, from 0 to 5, so XIndexN used as an index selects
    ''' slot N.
    ''' </summary>
    Friend Const XIndex1 = 1 'Intersect Horizontal axis
    Friend Const XIndex2 = 2
    Friend Const XIndex3 = 3
    Friend Const XIndex4 = 4
    Friend Const XIndex5 = 5

    ''Garment Type Codes
    Friend Const gtSloper = 1
    ''' <summary>
    ''' Garment type codes run from 1 to 15 with no gaps, gtSloper first and gtToddlers last.
    ''' </summary>
    Friend Const gtTop = 2
    Friend Const gtDress = 3
    Friend Const gtJacket = 4
    Friend Const gtJumpsuit = 5
    Friend Const gtPants = 6
    Friend Const gtSheath = 7
    Friend Const gtSkirt = 8
    Friend Const gtAccessories = 9
    Friend Const gtFoundation = 10
    Friend Const gtActivewear = 11
    Friend Const gtSwimwear = 12
    Friend Const gtInfants = 13
    Friend Const gtHistoric = 14 'Historic garments
    Friend Const gtToddlers = 15

    'View codes
    Friend Const giFront = 1   'Front view
    ''' <summary>
    ''' Only two view codes exist, so any value other than 1 or 2 matches neither view.
    ''' </summary>
    Friend Const giBack = 2    'Back View

    'messages
    Friend Const msgFullScreen = 1
    Friend Const msgTouchMode = 2
    Friend Const msgSketches = 3
    Friend Const msgShowMe = 4

    ''Line Types
    Friend Const LineDotted = 9
    ''' <summary>
    ''' These line-type values are not consecutive, so they cannot serve as positions in an array;
    ''' three of them reappear further down as line style codes: 18 as LineStyle1, 41 as LineStyle3
    ''' and 26 as LineStyle7.
    ''' </summary>
    Friend Const LineDashed = 18
    Friend Const LineDotDash = 41
    Friend Const LineDashed3 = 26
    Friend Const LineSolidDashed = 13

    'Wild styles File Type codes
    Friend Const welMeasure = 1 'velocity file type codes
    Friend Const welSE = 2
    Friend Const welOpenEdit = 3
    Friend Const welWildStyles = 4
    Friend Const welPE = 5
    Friend Const welYC = 6

    ''Constants for Print Routines
    Friend Const conPrintPatterns = 1
    ''' <summary>
    ''' Patterns take codes 1 and 2 and summaries take 3 and 4, with print and save in opposite
    ''' order within each pair: 1 prints patterns but 4 prints the summary.
    ''' </summary>
    Friend Const conSavePatterns = 2
    Friend Const conSaveSummary = 3
    Friend Const conPrintSummary = 4

    ' Launch Argument
    Friend Const sw_Minimized = 1
    ''' <summary>
    ''' These three launch values are this module's own numbering and do not equal the Win32
    ''' ShowWindow codes of similar names; only SW_SHOWDEFAULT at 10 has the same value as its Win32
    ''' counterpart.
    ''' </summary>
    Friend Const sw_Normal = 0
    Friend Const sw_Maximized = 2
    Friend Const SW_SHOWDEFAULT = 10

    'Math Constants
    Friend Const PI = 3.14159265358979
    ''' <summary>
    ''' This PI literal stops at 15 significant digits, so it differs from Math.PI by about 3e-15;
    ''' results computed with one and compared against the other may not match exactly.
    ''' </summary>
    Friend Const Epsilon = 0.005

    ''Message Box Parameters (Type of buttons displayed)
    Friend Const MsgBoxOk = 1
    Friend Const MsgBoxYesNo = 2
    Friend Const MsgBoxYesNoCancel = 3

    'Return codes
    Friend Const MsgOk = 0
    ''' <summary>
    ''' These return codes are the program's own and do not match the values of the .NET
    ''' MsgBoxResult enumeration (where OK is 1, Cancel 2, Yes 6, No 7), so a result from the
    ''' standard MsgBox has to be translated before it is compared with them.
    ''' </summary>
    Friend Const MsgYes = 2
    Friend Const MsgNo = 1
    Friend Const MsgCancel = 3

    ''Seam Line Type
    Friend Const objArcs = 8
    ''' <summary>
    ''' Object type codes are scattered (1, 2, 3, 4, 7, 8, 14, 102, 103) rather than consecutive, so
    ''' they work only as values to compare, not as array indexes.
    ''' </summary>
    Friend Const objCircles = 3
    Friend Const objParabola = 102
    Friend Const objLines = 1
    Friend Const objPoints = 2
    Friend Const objRectangles = 4
    Friend Const objText = 7   'Text
    Friend Const objSymbols = 14 'Text Symbols (IE yc,ld,grain line markers)
    Friend Const objSpecs = 103 'Spec values

    ''Pattern Flags (pattern 0)
    Friend Const TORSOFLAG = 1
    ''' <summary>
    ''' Pattern flag codes run from 1 to 6 without gaps.
    ''' </summary>
    Friend Const COLLARFLAG = 2
    Friend Const SLEEVEFLAG = 3
    Friend Const POCKETFLAG = 4
    Friend Const LOWERFLAG = 5
    Friend Const DEFAULTSFLAG = 6

    ''Pants Cut
    Friend Const SlackCut = 1
    Friend Const TrousersCut = 2
    Friend Const JeansCut = 3

    ''Darts
    Friend Const FNoDart = 0           'No Dart
    ''' <summary>
    ''' Front dart codes run from FNoDart at 0 to UCfWaistDart at 17 with no gaps.
    ''' </summary>
    Friend Const USideDart = 1           'Side Front Dart
    Friend Const UFrenchDart = 2           'FREN Front Dart
    Friend Const UWaistDart = 3
    Friend Const UShoulderDart = 4
    Friend Const UArmscyeDart = 5
    Friend Const UNecklineDart = 6
    Friend Const UCenterDart = 7
    Friend Const UShoulderPrincess = 8
    Friend Const UArmPrincess = 9
    Friend Const UPanelStyleline = 10
    Friend Const UGathers = 11
    Friend Const UNeckPrincess = 12
    Friend Const UPrincessPanel = 13
    Friend Const UAsymmetric = 14
    Friend Const UIntersecting = 15
    Friend Const USideWaistDart = 16
    Friend Const UCfWaistDart = 17

    ''' <summary>
    ''' Back dart codes use their own range from 0 to 10, so the same number names a different dart
    ''' than in the front list: 1 is USideDart at the front but BShoulderDart at the back.
    ''' </summary>
    Friend Const BNoDart = 0           'Back - No Dart
    Friend Const BShoulderDart = 1     'Back - Shoulder Dart
    Friend Const BNeckDart = 2         'Back - Neck Dart
    Friend Const BArmscyeDart = 3      'Back - Armscye Dart
    Friend Const BCenterDart = 4       'Back - Center Dart
    Friend Const BShoulderPrincess = 5 'Back - Shoulder Princess
    Friend Const BArmPrincess = 6      'Back - Arm Princess
    Friend Const BNeckPrincess = 7     'Back - Neck Princess
    Friend Const BPrincessPanel = 8    'Back - Princess Panel
    Friend Const BArmscyeUnsewn = 9    'Back - Armscye Dart Unsewn
    Friend Const BActionPleat = 10     'Back - Action Pleat

    ''Gores
    Friend Const UShoulderGored = 1
    ''' <summary>
    ''' Front and back gore codes share one numbering, front codes 1 to 4 and back codes 5, 6 and 8,
    ''' so a single value already tells front from back; 7 is not used in this list.
    ''' </summary>
    Friend Const UArmGored = 2
    Friend Const UNeckGored = 3
    Friend Const UCenterGored = 4
    Friend Const BShoulderGored = 5
    Friend Const BArmGored = 6
    Friend Const BBackVent = 8

    ''Artwork Fit  - Unique to BRITELOR6
    Friend Const NoWaistline = 0
    ''' <summary>
    ''' Waistline placements start at NoWaistline = 0 and run to DressLength = 5.
    ''' </summary>
    Friend Const WaistLength = 1
    Friend Const MidriffLength = 2
    Friend Const EmpireLength = 3
    Friend Const DropLength = 4
    Friend Const DressLength = 5

    ''Arm Style (Sleeve)
    Friend Const ClassicArm = 1
    ''' <summary>
    ''' Arm style codes run from 1 to 9 with no gaps.
    ''' </summary>
    Friend Const CasualArm = 2
    Friend Const TShirtArm = 3
    Friend Const SleevelessArm = 4
    Friend Const StraightArm = 5
    Friend Const RaglanArm = 6
    Friend Const DolmanArm = 7
    Friend Const KimonoArm = 8 'Added Kimono and Peasant Top/Dress
    Friend Const PeasantArm = 9

    ''Front Closures
    Friend Const NoClosure = 0
    ''' <summary>
    ''' Front closure codes run from 0 to 22 but skip 16 and 20, the two values the back closure
    ''' list gives to BLaceClosure and BackHooks; back codes 1 to 4 still overlap front codes 1 to
    ''' 4, e.g. 1 is SingleBreasted at the front and BBackZipper at the back.
    ''' </summary>
    Friend Const SingleBreasted = 1
    Friend Const DoubleBreasted = 2
    Friend Const FrontZipper = 3
    Friend Const LBackZipper = 4
    Friend Const SideZipper = 5
    Friend Const LBPlacket = 6
    Friend Const HiddenPlacket = 7
    Friend Const ButtonPlacket = 8
    Friend Const ZipperFly = 9
    Friend Const ButtonFly = 10
    Friend Const VeeFront = 11
    Friend Const Diagonal = 12
    Friend Const SurpliceClosure = 13
    Friend Const BandClosure = 14
    Friend Const FrontOpening = 15   'For cowl/surplice necklines - no hookings.
    Friend Const FLaceClosure = 17
    Friend Const FrontHooks = 18
    Friend Const FrontClasp = 19
    Friend Const SideButton = 21
    Friend Const SideGusset = 22

    'Back Closures
    Friend Const BBackZipper = 1
    Friend Const BGusset = 2
    Friend Const BPlacket = 3
    Friend Const BOverlap = 4
    Friend Const BLaceClosure = 16
    Friend Const BackHooks = 20

    ''Neck Styles (Front)
    Friend Const JewelNeck = 1
    ''' <summary>
    ''' Though declared out of order, the front neck codes cover every value from 1 to 37: CrewNeck
    ''' to CardiganNeck take 33 to 36 before VictorianNeck and AsianNeck fill 31 and 32, and
    ''' GatheredNeck is 37.
    ''' </summary>
    Friend Const ScoopNeck = 2
    Friend Const VNeck = 3
    Friend Const BoatNeck = 4
    Friend Const SweetheartNeck = 5
    Friend Const SquareNeck = 6
    Friend Const FunnelNeck = 7
    Friend Const DrapedNeck = 8        'Semi-Fit/ Unfit necklines
    Friend Const TriangleNeck = 9      'Triangle/ Diamond necklines
    Friend Const KeyholeNeck = 10
    Friend Const LapelNeck = 11
    Friend Const ShawlNeck = 12
    Friend Const SurpliceNeck = 13
    Friend Const BandNeck = 14
    Friend Const BuiltUpNeck = 15
    Friend Const CurvedVeeNeck = 16    'Added Curved Vee Neck
    Friend Const VeeBoatNeck = 17  'Added Vee Boat Neck
    Friend Const DiamondNeck = 18  'Added Diamond Neck
    Friend Const HorseshoeNeck = 19    'Added Horseshoe
    Friend Const CowlNeck = 20     'Added Cowl Neck
    Friend Const PleatedCowlNeck = 21  'Added Pleated Cowl Neck
    Friend Const StraightNeck = 22
    Friend Const SabrinaNeck = 23
    Friend Const PleatedNeck = 24
    Friend Const ShirredNeck = 25
    Friend Const SteppedNeck = 26  'Added Stepped Neck
    Friend Const TajNeck = 27  'Added Taj Neck
    Friend Const JeweledVeeNeck = 28   'Added Jeweled Vee Neck
    Friend Const VeeFrontNeck = 29 'Added Vee Front Neck and Diagonal
    Friend Const DiagonalNeck = 30 'Added Vee Front Neck and Diagonal
    Friend Const CrewNeck = 33
    Friend Const ShelleyNeck = 34
    Friend Const SallyNeck = 35
    Friend Const CardiganNeck = 36
    Friend Const VictorianNeck = 31
    Friend Const AsianNeck = 32   'Asian neckline added

    Friend Const GatheredNeck = 37

    ''Back Neck Styless
    Friend Const BJewelNeck = 1
    ''' <summary>
    ''' Back neck codes run from 1 to 17 with no gaps and follow their own order, so a number read
    ''' as a back neck differs from the same number read as a front neck: 5 is SweetheartNeck at the
    ''' front but BCurvedVeeNeck at the back.
    ''' </summary>
    Friend Const BScoopNeck = 2
    Friend Const BVNeck = 3
    Friend Const BBoatNeck = 4
    Friend Const BCurvedVeeNeck = 5    'Added Curved Vee Neck
    Friend Const BSquareNeck = 6
    Friend Const BDiamondNeck = 7  'Added Diamond Neck
    Friend Const BCowlNeck = 8     'Added Cowl Neck
    Friend Const BPleatedCowlNeck = 9  'Added Pleated Cowl Neck
    Friend Const BFunnelNeck = 10
    Friend Const BBuiltUpNeck = 11
    Friend Const BVictorianNeck = 12
    Friend Const BSabrinaNeck = 13
    Friend Const BKeyHoleNeck = 14
    Friend Const RacerBack = 15
    Friend Const BStraightNeck = 16
    Friend Const BCrewNeck = 17

    ''Sleeve Types
    Friend Const ArmFacing = 1
    ''' <summary>
    ''' Sleeve type codes run from ArmFacing at 1 to CutOnFlaredSlv at 49 with no gaps.
    ''' </summary>
    Friend Const SetInSlv = 2
    Friend Const DartedCapSlv = 3
    Friend Const PetalSlv = 4
    Friend Const BellSlv = 5
    Friend Const SplitSlv = 6
    Friend Const CapSlv = 7
    Friend Const PuffSlv = 8
    Friend Const DartedSplitSlv = 9
    Friend Const CowlSlv = 10
    Friend Const PleatedSlv = 11
    Friend Const CircularSlv = 12
    Friend Const OffsetCircleSlv = 13
    Friend Const JulietSlv = 14
    Friend Const ShirredSlv = 15
    Friend Const TwoPieceSlv = 16
    Friend Const OverarmSeamSlv = 17
    Friend Const LegOMuttonSlv = 18
    Friend Const LanternSlv = 19
    Friend Const OversizedSlv = 20
    Friend Const RaglanSlv = 21
    Friend Const DolmanSlv = 22
    Friend Const KimonoSlv = 23
    Friend Const PeasantSlv = 24
    Friend Const RuffleSlv = 25
    Friend Const BishopSlv = 26
    Friend Const CutOnCapSlv = 27
    Friend Const HalfCircleSlv = 28
    Friend Const FlangeSlv = 29
    Friend Const FitFlareSlv = 30
    Friend Const ShortCapSlv = 31
    Friend Const TwoPcCurvedSlv = 32
    Friend Const ThreePcCurvedSlv = 33
    Friend Const FlaredGoredSlv = 34
    Friend Const JulietPointedSlv = 35
    Friend Const SlitSlv = 36 'Added Slit Sleeve
    Friend Const ShortFlangeSlv = 37 'Added Short Flange Sleeve
    Friend Const OffShoulderSlv = 38 'Added Off-Shoulder Top/Dress
    Friend Const BindingSlv = 39 'Added Binding Sleeve
    Friend Const DrapedSlv = 40 'Added Draped Sleeve
    Friend Const RuchedSlv = 41 'Added Ruched Sleeve
    Friend Const FullOffShoulderSlv = 42 'Added Full Off-Shoulder Sleeve
    Friend Const PuffedCapSlv = 43 'Added Puffed Cap Sleeve
    Friend Const CenterPlacketSlv = 44
    Friend Const CapeSlv = 45
    Friend Const ShapedTwoPcSlv = 46
    Friend Const MockTwoPcSlv = 47
    Friend Const CaftanSlv = 48
    Friend Const CutOnFlaredSlv = 49

    'Sleeve Cuffs
    Friend Const BarrelCuffs = 1
    ''' <summary>
    ''' Cuff codes run from 1 to 23 with no gaps and have no zero value for no cuff.
    ''' </summary>
    Friend Const FrenchCuffs = 2
    Friend Const BandCuffs = 3
    Friend Const WesternCuffs = 4
    Friend Const FlounceCuffs = 5
    Friend Const OffsetFlounceCuffs = 6
    Friend Const RollUpCuffs = 7
    Friend Const RibCuffs = 8
    Friend Const WingCuffs = 9
    Friend Const HandkerchiefCuffs = 10
    Friend Const StandOutCuffs = 11
    Friend Const AngledCuffs = 12
    Friend Const TabCuffs = 13
    Friend Const MockFrenchCuffs = 14
    Friend Const PetalCuffs = 15
    Friend Const RuffleCuffs = 16
    Friend Const TieCuffs = 17
    Friend Const PleatedCuffs = 18
    Friend Const ShirtCuffs = 19
    Friend Const FacingCuffs = 20
    Friend Const BindingCuffs = 21 'ADDED BINDING CUFF
    Friend Const FoldBackCuffs = 22 'ADDED FOLD BACK CUFF
    Friend Const MittenCuffs = 23 'ADDED MITTEN CUFF

    'Collar types
    Friend Const Collarless = 0
    ''' <summary>
    ''' Collar codes run from Collarless at 0 to ShapedHoodCol at 46 with no gaps.
    ''' </summary>
    Friend Const ConvertibleCol = 1
    Friend Const ShirtCol = 2
    Friend Const DressShirtCol = 3
    Friend Const MandarinCol = 4
    Friend Const BandCol = 5
    Friend Const NehruCol = 6
    Friend Const WingTipCol = 7
    Friend Const KnitBandCol = 8
    Friend Const TurtleNeckCol = 9
    Friend Const TieCol = 10
    Friend Const TabCol = 11
    Friend Const RuffleCol = 12
    Friend Const FlatCol = 13
    Friend Const PeterPanCol = 14
    Friend Const SquareCol = 15
    Friend Const FittedHoodCol = 16
    Friend Const DrapedHoodCol = 17
    Friend Const VNeckCol = 18 'Added V-Neck Collar
    Friend Const SailorCol = 19 'Added Sailor Collar
    Friend Const SailorInsetCol = 20 'Added Sailor Inset Collar
    Friend Const ItalianCol = 21 'Added Italian Collar
    Friend Const FlounceCol = 22
    Friend Const CrossoverCol = 23
    Friend Const ScoopNeckCol = 24
    Friend Const SquareNeckCol = 25
    Friend Const NotchedCol = 26
    Friend Const ShawlCol = 27
    Friend Const RevereCol = 28
    Friend Const RibbingCol = 29
    Friend Const DartedCol = 30
    Friend Const InsetCowlCol = 31
    Friend Const WrappedTieCol = 32
    Friend Const DrapedCol = 33
    Friend Const BoatNeckCol = 34
    Friend Const GatheredCol = 35
    Friend Const StandFallCol = 36
    Friend Const SportCol = 37
    Friend Const BindingCol = 38
    Friend Const PleatedCol = 39
    Friend Const CowlCol = 40
    Friend Const SportHoodCol = 41
    Friend Const HenleyCol = 42
    Friend Const MockTurtleneckCol = 43
    Friend Const OffShoulderCol = 44
    Friend Const VeeRibbingCol = 45
    Friend Const ShapedHoodCol = 46

    'Neck Facing
    Friend Const NoNeckFacing = 0
    ''' <summary>
    ''' Neck facing codes run from 0, meaning none, to 3 for binding.
    ''' </summary>
    Friend Const NeckFacing = 1
    Friend Const NeckFacingSlit = 2
    Friend Const NeckBinding = 3

    'Lapel Styles
    Friend Const TraditionalLapel = 1
    Friend Const PeakedLapel = 2
    Friend Const SquaredLapel = 3 'Added SquaredLapel

    'Pant Lapel Notch Type
    Friend Const StraightNotch = 1
    Friend Const CloverNotch = 2

    'Pant Styles
    Friend Const SlimCut = 1
    ''' <summary>
    ''' Pant style codes run from 1 to 5.
    ''' </summary>
    Friend Const TaperedCut = 2
    Friend Const FlaredCut = 3
    Friend Const StraightCut = 4 'Added Straight Cut
    Friend Const BootCut = 5

    'Pant Length Styles
    Friend Const PantLenShorts = 1
    Friend Const PantLenBermuda = 2
    Friend Const PantLenKnee = 3
    Friend Const PantLenCapri = 4
    Friend Const PantLenAnkle = 5

    'Waistband Styles
    Friend Const Waistband = 1  'pants
    ''' <summary>
    ''' Waistband style codes run from 1 to 14 with no gaps.
    ''' </summary>
    Friend Const WaistFacing = 2    'even-1
    Friend Const WaistCasing = 3
    Friend Const WaistElasticBack = 4
    Friend Const WaistHighWaist = 5
    Friend Const WaistContoured = 6
    Friend Const WaistElasticFront = 7
    Friend Const WaistDartsElastic = 8  'NarSavValues.WaistBandDartNum
    Friend Const WaistYoked = 9
    Friend Const WaistCurved = 10
    Friend Const WaistFacedElastic = 11
    Friend Const WaistDrawstring = 12
    Friend Const WaistRibbing = 13
    Friend Const WaistInsetPanel = 14
    'Fitted Waistband Styles
    Friend Const WaistFitted = 1
    ''' <summary>
    ''' Fitted waistband codes are declared out of order, with semi-fitted at 3 and unfitted at 2,
    ''' and they reuse the values of Waistband, WaistFacing and WaistCasing above, so the field
    ''' being read decides which list applies.
    ''' </summary>
    Friend Const WaistSemiFitted = 3
    Friend Const WaistUnfitted = 2

    ''Yoke Seam Details - NarYokeSeamDetails
    Friend Const YokeSeamArmscye = 1
    ''' <summary>
    ''' Yoke seam detail codes run from 1 to 5.
    ''' </summary>
    Friend Const YokeSeamShoulder = 2
    Friend Const YokeSeamChest = 3
    Friend Const YokeSeamNeck = 4
    Friend Const YokeSeamTuxedo = 5

    ''Yoke Style Details - NarYokeStyleDetails
    Friend Const YokeStyleStraight = 1
    ''' <summary>
    ''' Yoke style detail codes run from 1 to 5, overlapping the yoke seam codes value for value.
    ''' </summary>
    Friend Const YokeStyleCurved = 2
    Friend Const YokeStyleVee = 3
    Friend Const YokeStyleTieFront = 4
    Friend Const YokeStyleWestern = 5

    ''Slopershape
    Friend Const StyleStraight = 1
    ''' <summary>
    ''' Sloper shape codes run from 1 to 4.
    ''' </summary>
    Friend Const StyleVFront = 2
    Friend Const StyleSweetheart = 3
    Friend Const StyleBraTop = 4

    'Bottom Hems
    Friend Const HemStraight = 1           'Added Hems
    ''' <summary>
    ''' The hem codes from HemStraight to HemRoundSide cover 1 to 11 with no gaps.
    ''' </summary>
    Friend Const HemShirtTail = 2
    Friend Const HemVFront = 3
    Friend Const HemWeskit = 4
    Friend Const HemVSide = 5
    Friend Const HemRoundFront = 6
    Friend Const HemVBack = 7
    Friend Const HemFishTail = 8
    Friend Const HemHighLow = 9
    Friend Const HemVFrontBack = 10
    Friend Const HemRoundSide = 11      'Added Hems
    Friend Const HemFlared = 2
    Friend Const HemTapered = 3

    'Gores
    Friend Const HemGores = 11

    'Pant Hems
    Friend Const PantHemStirrups = 1           'Added Hems
    ''' <summary>
    ''' Pant hem codes start at 1 and run to 13 with no code for no hem, unlike the skirt hem list
    ''' below, which starts at 0.
    ''' </summary>
    Friend Const PantHemBand = 2
    Friend Const PantHemGodets = 3
    Friend Const PantHemFlounce = 4
    Friend Const PantHemCuffs = 5
    Friend Const PantHemRuffles = 6
    Friend Const PantHemScallops = 7
    Friend Const PantHemPoints = 8
    Friend Const PantHemHandkerchief = 9
    Friend Const PantHemRibbing = 10
    Friend Const PantHemPleats = 11
    Friend Const PantHemCurved = 12
    Friend Const PantHemFooties = 13


    'Skirt Hems
    Friend Const SkirtHemNone = 0          'Added Hems
    ''' <summary>
    ''' Skirt hem codes run from SkirtHemNone at 0 to SkirtHemBand at 10.
    ''' </summary>
    Friend Const SkirtHemRuffles = 1
    Friend Const SkirtHemFlounce = 2
    Friend Const SkirtHemGraduated = 3
    Friend Const SkirtHemScallops = 4
    Friend Const SkirtHemPoints = 5
    Friend Const SkirtHemGodets = 6
    Friend Const SkirtHemHandkerchief = 7
    Friend Const SkirtHemRibbing = 8
    Friend Const SkirtHemPleats = 9
    Friend Const SkirtHemBand = 10

    ''Dart Shapes
    Friend Const DartShapeStraight = 0
    ''' <summary>
    ''' Dart shape codes run from straight at 0 to gathers at 2.
    ''' </summary>
    Friend Const DartShapeCurved = 1
    Friend Const DartShapeGathers = 2

    ''Pocket Openings
    Friend Const pktZipPouch = 1
    ''' <summary>
    ''' Pocket opening codes cover 1 to 11 with no gaps, although 7 is declared before 6 and 9
    ''' before 8.
    ''' </summary>
    Friend Const pktWelt = 2
    Friend Const pktInseam = 3
    Friend Const pktControl = 4
    Friend Const pktTrouser = 5
    Friend Const pktScoop = 7
    Friend Const pktWestern = 6
    Friend Const pktJeans = 9
    Friend Const pktSlash = 8
    Friend Const pktFrontHip = 10
    Friend Const pktInset = 11

    ''Skirt Styles (For Skirt Dropdown reference AK250)
    Friend Const sktClassic = 1
    ''' <summary>
    ''' Skirt style codes run from 1 to 20 with no gaps.
    ''' </summary>
    Friend Const sktPleated = 2
    Friend Const sktCircle = 3
    Friend Const sktGathered = 4
    Friend Const sktGored = 5
    Friend Const sktYoked = 6
    Friend Const sktKnife = 7
    Friend Const sktSlinky = 8
    Friend Const sktALine = 9
    Friend Const sktInsetHem = 10
    Friend Const sktHandkerchief = 11
    Friend Const sktTiered = 12
    Friend Const sktChevron = 13
    Friend Const sktAsymmetrical = 14
    Friend Const sktEightPanel = 15
    Friend Const sktFlounced = 16
    Friend Const sktDraped = 17
    Friend Const sktWrap = 18
    Friend Const sktBoxPleats = 19
    Friend Const sktScarfHem = 20   'Added Scarf Hem

    ''Dropdown Values for Yoked Skirt
    Friend Const sktYokeStraight = 1
    ''' <summary>
    ''' Yoked skirt dropdown codes run from 1 to 7 and restart at 1, independent of the skirt style
    ''' codes above.
    ''' </summary>
    Friend Const sktYokeGathers = 2
    Friend Const sktYokeGored = 3
    Friend Const sktYokePleated = 4
    Friend Const sktYokeHandkerchief = 5
    Friend Const sktYokeDraped = 6
    Friend Const sktYokeCircle = 7

    ''Pleat Styles
    Friend Const CfPleat = 1
    Friend Const CbPleat = 2
    Friend Const SsPleat = 3
    Friend Const FKickPleat = 4
    Friend Const BKickPleat = 5

    ''Dart Types
    Friend Const dtDarts = 1
    ''' <summary>
    ''' Dart type codes run from 1 to 4.
    ''' </summary>
    Friend Const dtTrouserPleats = 2
    Friend Const dtBoxPleats = 3
    Friend Const dtPrincess = 4

    'Sleeve Lengths
    Friend Const SlvLenShort = 1
    ''' <summary>
    ''' Sleeve length codes run from 1 to 4; the BRITELOR7 sleeve lengths further down use a
    ''' separate 1 to 3 range.
    ''' </summary>
    Friend Const SlvLenElbow = 2
    Friend Const SlvLenThreeQtr = 3
    Friend Const SlvLenWrist = 4

    ''Sleeve Seam Details
    Friend Const slvSeamTapered = 1
    ''' <summary>
    ''' Sleeve seam detail codes run from 1 to 9 with no gaps.
    ''' </summary>
    Friend Const slvSeamStraight = 2
    Friend Const slvSeamCurved = 3
    Friend Const slvSeamWristDart = 4
    Friend Const slvSeamElbowDart = 5
    Friend Const slvSeamFlared = 6
    Friend Const slvSeamCutOn = 7           'Added sleeve seams
    Friend Const slvSeamSewnOn = 8
    Friend Const slvSeamPinnedOn = 9        'Added sleeve seams

    ' Sleeve Bottom Hems (Cuffs)
    Friend Const slvHemStraight = 1
    ''' <summary>
    ''' Sleeve hem codes cover 1 to 8 with no gaps, although slvHemGodet at 7 is declared after
    ''' slvHemWingTip at 8.
    ''' </summary>
    Friend Const slvHemCurved = 2
    Friend Const slvHemGathered = 3
    Friend Const slvHemPleated = 4
    Friend Const slvHemNotched = 5
    Friend Const slvHemPointed = 6
    Friend Const slvHemWingTip = 8
    Friend Const slvHemGodet = 7

    ''' <summary>
    ''' Wrap skirt edge codes run from 1 to 6.
    ''' </summary>
    Friend Const sktWrapStraight = 1
    Friend Const sktWrapDiagonal = 2
    Friend Const sktWrapRounded = 3
    Friend Const sktWrapCurved = 4
    Friend Const sktWrapScalloped = 5
    Friend Const sktWrapPetal = 6

    Friend Const TrainCutOn = 1
    Friend Const TrainDetached = 2

    ''' <summary>
    ''' The values here are 1 and 2, not the gore counts 8 and 10 in the names, so they must not be
    ''' used as a number of gores.
    ''' </summary>
    Friend Const Gores8 = 1
    Friend Const Gores10 = 2

    Friend Const sheathLenShort = 1
    ''' <summary>
    ''' Sheath length codes run from 1 to 6, starting with a short length.
    ''' </summary>
    Friend Const sheathLenMini = 2
    Friend Const sheathLenKnee = 3
    Friend Const sheathLenMidi = 4
    Friend Const sheathLenMaxi = 5
    Friend Const sheathLenFloor = 6

    '   sktLenKneeFab (skirt)
    Friend Const skirtLenMini = 1
    ''' <summary>
    ''' Skirt length codes are shifted against the sheath codes because skirts have no short length:
    ''' skirtLenKnee is 2 but sheathLenKnee is 3, so a length value cannot pass between the two
    ''' lists unchanged.
    ''' </summary>
    Friend Const skirtLenKnee = 2
    Friend Const skirtLenMidi = 3
    Friend Const skirtLenMaxi = 4
    Friend Const skirtLenFloor = 5

    ''''Added waistband contour for yoke style 3 (vee)
    Friend Const waistStraight = 1
    ''' <summary>
    ''' Waist contour codes run from 1 to 3.
    ''' </summary>
    Friend Const waistPointedUp = 2
    Friend Const waistPointedDown = 3


    'BRITELOR7 only
    'Sleeve Lengths
    Friend Const ShortLength = 1
    ''' <summary>
    ''' These BRITELOR7 sleeve lengths reuse 1 to 3, which also mean short, elbow and three-quarter
    ''' in the general sleeve length list above.
    ''' </summary>
    Friend Const KneeLength = 2
    Friend Const LongLength = 3

    'Shaped Sleeves
    Friend Const LappetSlv = 3
    ''' <summary>
    ''' These BRITELOR7 shaped sleeve codes reuse sleeve type numbers: 3, 4, 5, 6, 8 and 9 are also
    ''' DartedCapSlv, PetalSlv, BellSlv, SplitSlv, PuffSlv and DartedSplitSlv. A value is only
    ''' meaningful against the list its field belongs to.
    ''' </summary>
    Friend Const HouppelandeSlv = 4
    Friend Const KirtleSlv = 5
    Friend Const ShapedSlv = 6
    Friend Const CutOutSlv = 8
    Friend Const TwoPcHouppelandeSlv = 9

    'LeotardStyles
    Friend Const leoHipCut = 1
    ''' <summary>
    ''' Leotard style codes run from 1 to 6.
    ''' </summary>
    Friend Const leoHighHipCut = 2
    Friend Const leoHighCut = 3
    Friend Const leoThighCut = 4
    Friend Const leoLittleBoy = 5
    Friend Const leoFlounced = 6

    'StylelineStyles
    Friend Const stylelineNone = 1
    ''' <summary>
    ''' Styleline codes start at 1 for no styleline, unlike the lists where none is 0.
    ''' </summary>
    Friend Const stylelinePrincess = 2
    Friend Const stylelineEmpire = 3

    'Swimwear Styles
    Friend Const swimTank = 1
    ''' <summary>
    ''' Swimwear style codes run from 1 to 4.
    ''' </summary>
    Friend Const swimBandeau = 2
    Friend Const swimHalter = 3
    Friend Const swimFlounced = 4

    ' Closures of bikini tops
    Friend Const braClosureBackHooks = 1
    ''' <summary>
    ''' Bikini top closure codes run from 1 to 6.
    ''' </summary>
    Friend Const braClosureFrontHooks = 2
    Friend Const braClosureFrontClasp = 3
    Friend Const braClosureVelcro = 4
    Friend Const braClosureBackLacing = 5
    Friend Const braClosureFrontLacing = 6

    ' Bodice styles for infantwear dresses
    Friend Const bodTank = 1
    ''' <summary>
    ''' Bodice codes cover 1 to 13 with no gaps, although bodBallerina (12) and bodSpaghettiStrap
    ''' (13) are declared before 8 to 11.
    ''' </summary>
    Friend Const bodBandeau = 2
    Friend Const bodHalter = 3
    Friend Const bodCutOut = 4
    Friend Const bodPlunge = 5
    Friend Const bodInsetBra = 6
    Friend Const bodOneShoulder = 7
    Friend Const bodBallerina = 12
    Friend Const bodSpaghettiStrap = 13
    Friend Const bodGatheredBand = 8
    Friend Const bodHorizontalBra = 9
    Friend Const bodSeamless = 10
    Friend Const bodString = 11

    'ActiveStyles
    Friend Const actClassic = 1
    ''' <summary>
    ''' Active style codes run from 1 to 7.
    ''' </summary>
    Friend Const actHalter = 2
    Friend Const actBandeau = 3
    Friend Const actOneShoulder = 4
    Friend Const actBallerina = 5
    Friend Const actSpaghettiStrap = 6
    Friend Const actRaglan = 7

    'Panty Style
    Friend Const pntClassic = 1
    ''' <summary>
    ''' Panty style codes run from 1 to 7.
    ''' </summary>
    Friend Const pntPrincess = 2
    Friend Const pntBriefs = 3
    Friend Const pntBooty = 4
    Friend Const pntSidePanel = 5
    Friend Const pntChevron = 6
    Friend Const pntBikePants = 7

    'Bikini Silhouette
    Friend Const silMailot = 1
    ''' <summary>
    ''' Silhouette codes run from 1 to 3.
    ''' </summary>
    Friend Const silBikini = 2
    Friend Const silTankini = 3

    'Formerly from modBOPC ***************************************
    Public Const dxfBlack As Long = 0
    ''' <summary>
    ''' DXF colour codes run from 0 to 15; each light colour from 1 to 6 pairs with its darker shade
    ''' 8 higher (red, yellow, green, cyan, blue, purple), e.g. dxfLtBlue 5 and dxfBlue 13, while
    ''' light gray 7 is followed directly by gray 8.
    ''' </summary>
    Public Const dxfLtRed As Long = 1
    Public Const dxfLtYellow As Long = 2
    Public Const dxfLtGreen As Long = 3
    Public Const dxfLtCyan As Long = 4
    Public Const dxfLtBlue As Long = 5
    Public Const dxfLtPurple As Long = 6
    Public Const dxfLtGray As Long = 7
    Public Const dxfGray As Long = 8
    Public Const dxfRed As Long = 9
    Public Const dxfYellow As Long = 10
    Public Const dxfGreen As Long = 11
    Public Const dxfCyan As Long = 12
    Public Const dxfBlue As Long = 13
    Public Const dxfPurple As Long = 14
    ''' <summary>
    ''' dxfWhite is typed Integer while the other colours are Long; Integer widens to Long, so
    ''' comparing it with a Long colour value still works.
    ''' </summary>
    Public Const dxfWhite As Integer = 15
    Friend Const LineStyle0 = 0
    ''' <summary>
    ''' LineStyle0 is 0 and the rest follow no numeric order, so the position in the style list and
    ''' the code it stands for are unrelated.
    ''' </summary>
    Friend Const LineStyle1 = 18
    Friend Const LineStyle2 = 38
    Friend Const LineStyle3 = 41
    Friend Const LineStyle4 = 44
    Friend Const LineStyle5 = 47
    Friend Const LineStyle6 = 37
    ''' <summary>
    ''' LineStyle7 is the last entry LineStyleArray receives, so combo index 7 yields 26 and index 2
    ''' yields 38. The array is a field, not a constant, so writing to one of its elements changes
    ''' the code every later reader sees.
    ''' </summary>
    Friend Const LineStyle7 = 26

    'Line style codes in the order of the style combos (LineStyle0 to LineStyle7)
    Friend LineStyleArray() As Integer = {LineStyle0, LineStyle1, LineStyle2, LineStyle3, LineStyle4, LineStyle5, LineStyle6, LineStyle7}

    'Women,Men,Infant constants from Youth VELSANIA5 ***********
    Friend Const mChest = 1
    ''' <summary>
    ''' Measurement codes run from mChest at 1 to mAge at 25 with no gaps.
    ''' </summary>
    Friend Const mCb = 2
    Friend Const mBWidth = 3
    Friend Const mBSlope = 4
    Friend Const mNeck = 5
    Friend Const mWaist = 6
    Friend Const mHip = 7
    Friend Const mCrotchLength = 8
    Friend Const mShWrist = 9
    Friend Const mBicep = 10
    Friend Const mHeight = 11
    Friend Const mBustDepth = 12
    Friend Const mBustPt = 13
    Friend Const mBraSize = 14
    Friend Const mBraBust = 15
    Friend Const mBraBustPt = 16
    Friend Const mBustMound = 17
    Friend Const mBustCurve = 18
    Friend Const mBustRadius = 19
    Friend Const mCf = 20
    Friend Const mFWidth = 21
    Friend Const mFSlope = 22
    Friend Const mWeight = 23
    Friend Const mSeatedFigure = 24
    Friend Const mAge = 25 'last one

End Module
