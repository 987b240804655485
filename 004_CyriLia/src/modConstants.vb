' Holds the program's fixed image paths and numeric codes as compile-time constants. The paths
' name border images in five colours and three sizes. The integer codes form one group per design
' choice, such as garment type, measurement, dart, closure, neckline, sleeve, cuff, collar, pocket
' and hem. Each group is numbered on its own, so the same number recurs across groups and means
' something only within its group. Being Const, every value is copied into the code that uses it
' when that code is compiled, so renumbering a group means rebuilding everything that uses it.
Option Explicit On

Module modConstants
    ''' <summary>
    ''' Relative paths to the smallest border images, one for each of the five colours; the Lg and
    ''' XLg sets below repeat the same colours with a size suffix.
    ''' </summary>
    Friend Const sBlueBorder As String = "images/grdBlue.png"
    Friend Const sRedBorder As String = "images/grdRed.png"
    Friend Const sGreenBorder As String = "images/grdGreen.png"
    Friend Const sGoldBorder As String = "images/grdGold.png"
    Friend Const sGrayBorder As String = "images/grdGray.png"

    ''' <summary>
    ''' Same five colours as the set above, with an Lg suffix before the extension.
    ''' </summary>
    Friend Const sBlueBorderLg As String = "images/grdBlueLg.png"
    Friend Const sRedBorderLg As String = "images/grdRedLg.png"
    Friend Const sGreenBorderLg As String = "images/grdGreenLg.png"
    Friend Const sGoldBorderLg As String = "images/grdGoldLg.png"
    Friend Const sGrayBorderLg As String = "images/grdGrayLg.png"

    ''' <summary>
    ''' Largest set, with an XLg suffix, so every colour exists in all three sizes.
    ''' </summary>
    Friend Const sBlueBorderXLg As String = "images/grdBlueXLg.png"
    Friend Const sRedBorderXLg As String = "images/grdRedXLg.png"
    Friend Const sGreenBorderXLg As String = "images/grdGreenXLg.png"
    Friend Const sGoldBorderXLg As String = "images/grdGoldXLg.png"
    Friend Const sGrayBorderXLg As String = "images/grdGrayXLg.png"

    ''' <summary>
    ''' Body sides as 0 and 1; BodySideLeft and BodySideRight below hold the same values, so either
    ''' pair can be used. bodRight equals bodTank further down, but the two belong to separate
    ''' groups.
    ''' </summary>
    Friend Const bodLeft = 0
    Friend Const bodRight = 1

    ''' <summary>
    ''' Garment types numbered 1 to 13 with no gaps; none of them is 0.
    ''' </summary>
    Friend Const gtSloper = 1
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

    ''' <summary>
    ''' Interface modes, with the designer mode as 0.
    ''' </summary>
    Friend Const giInterfaceDesigner = 0
    Friend Const giInterfaceClassic = 1

    ''' <summary>
    ''' Reminder codes 1 to 6.
    ''' </summary>
    Friend Const remCheckUpdates = 1
    Friend Const remBackUp = 2
    Friend Const remTakeMeas = 3
    Friend Const remSeams = 4
    Friend Const remPrintMarks = 5
    Friend Const remPrintPDF = 6

    ''' <summary>
    ''' Message codes 1 to 4.
    ''' </summary>
    Friend Const msgFullScreen = 1
    Friend Const msgTouchMode = 2
    Friend Const msgSketches = 3
    Friend Const msgShowMe = 4

    ''' <summary>
    ''' Support codes 1 to 5.
    ''' </summary>
    Friend Const smWelcome = 1
    Friend Const smTechSupport = 2
    Friend Const smMeasure = 3
    Friend Const smMeasSupport = 4
    Friend Const smTroubleshooting = 5

    ''' <summary>
    ''' Welcome choices 1 to 6.
    ''' </summary>
    Friend Const welMeasure = 1
    Friend Const welSE = 2
    Friend Const welOpenEdit = 3
    Friend Const welWildStyles = 4
    Friend Const welPE = 5
    Friend Const welYC = 6

    ''' <summary>
    ''' Same values as bodLeft and bodRight above.
    ''' </summary>
    Friend Const BodySideLeft = 0
    Friend Const BodySideRight = 1

    ''' <summary>
    ''' Line style codes are not consecutive and not in ascending order (9, 18, 41, 26, 13); treat
    ''' them as fixed identifiers, not a range.
    ''' </summary>
    Friend Const LineDotted = 9
    Friend Const LineDashed = 18
    Friend Const LineDotDash = 41
    Friend Const LineDashed3 = 26
    Friend Const LineSolidDashed = 13

    ''' <summary>
    ''' Output actions: print or save, for patterns or for a summary.
    ''' </summary>
    Friend Const conPrintPatterns = 1
    Friend Const conSavePatterns = 2
    Friend Const conSaveSummary = 3
    Friend Const conPrintSummary = 4

    ''' <summary>
    ''' Front and back start at 1, so 0 is not either of them.
    ''' </summary>
    Friend Const giFront = 1
    Friend Const giBack = 2

    ''' <summary>
    ''' Five typed Integer codes numbered 1 to 5; the names are used as they stand.
    ''' </summary>
    Friend Const VELROVEX7 As Integer = 1
    Friend Const VELSANIA7 As Integer = 2
    Friend Const CYVERA7 As Integer = 3
    Friend Const BLB7 As Integer = 4
    Friend Const FENTEVEX7 As Integer = 5

    ''' <summary>
    ''' Stretch codes run from stNoStretch at 0 up to stRib at 8, each used once.
    ''' </summary>
    Friend Const stNoStretch As Integer = 0
    Friend Const stWoven As Integer = 1
    Friend Const stStable As Integer = 2
    Friend Const stModerate As Integer = 3
    Friend Const stStretchy As Integer = 4
    Friend Const stSuper As Integer = 5
    Friend Const stTwoWay As Integer = 6
    Friend Const stFourWay As Integer = 7
    Friend Const stRib As Integer = 8

    ''' <summary>
    ''' Window states declared out of numeric order, with sw_Normal as 0.
    ''' </summary>
    Friend Const sw_Minimized As Integer = 1
    Friend Const sw_Normal As Integer = 0
    Friend Const sw_Maximized As Integer = 2
    ''' <summary>
    ''' Ten is the value Win32 ShowWindow uses for SW_SHOWDEFAULT.
    ''' </summary>
    Friend Const SW_SHOWDEFAULT As Integer = 10

    ''' <summary>
    ''' Pi as a Double literal carried to 14 decimal places.
    ''' </summary>
    Friend Const PI As Double = 3.14159265358979
    ''' <summary>
    ''' A Double tolerance of 0.005; for example, 1.003 and 1.000 differ by 0.003, which is under
    ''' it.
    ''' </summary>
    Friend Const Epsilon As Double = 0.005

    ''' <summary>
    ''' Button-set codes for a message box: OK only, Yes/No, or Yes/No/Cancel.
    ''' </summary>
    Friend Const MsgBoxOk As Integer = 1
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgBoxYesNoCancel As Integer = 3

    ''' <summary>
    ''' Result codes are not in button order: No is 1 and Yes is 2. They also differ from the
    ''' DialogResult values in Windows Forms, so compare results only against these constants.
    ''' </summary>
    Friend Const MsgOk As Integer = 0
    Friend Const MsgYes As Integer = 2
    Friend Const MsgNo As Integer = 1
    Friend Const MsgCancel As Integer = 3

    ''' <summary>
    ''' Drawing object kinds use gapped codes, with two above 100 (102 and 103), so a check for a
    ''' kind must match the exact value, not a range.
    ''' </summary>
    Friend Const objArcs As Integer = 8
    Friend Const objCircles As Integer = 3
    Friend Const objParabola As Integer = 102
    Friend Const objLines As Integer = 1
    Friend Const objPoints As Integer = 2
    Friend Const objRectangles As Integer = 4
    Friend Const objText As Integer = 7
    Friend Const objSymbols As Integer = 14
    Friend Const objSpecs As Integer = 103

    ''' <summary>
    ''' Each XIndex constant equals its own suffix, from 0 to 5.
    ''' </summary>
    Friend Const XIndex0 As Integer = 0
    Friend Const XIndex1 As Integer = 1
    Friend Const XIndex2 As Integer = 2
    Friend Const XIndex3 As Integer = 3
    Friend Const XIndex4 As Integer = 4
    Friend Const XIndex5 As Integer = 5

    ''' <summary>
    ''' Figure groups 0 to 2.
    ''' </summary>
    Friend Const figWomen = 0
    Friend Const figMen = 1
    Friend Const figChildren = 2

    ''' <summary>
    ''' Measurement identifiers 1 to 25 with no gaps or repeats. The last three have no As clause
    ''' but still take Integer from their literals.
    ''' </summary>
    Friend Const mChest As Integer = 1
    Friend Const mCb As Integer = 2
    Friend Const mBWidth As Integer = 3
    Friend Const mBSlope As Integer = 4
    Friend Const mNeck As Integer = 5
    Friend Const mWaist As Integer = 6
    Friend Const mHip As Integer = 7
    Friend Const mCrotchLength As Integer = 8
    Friend Const mShWrist As Integer = 9
    Friend Const mBicep As Integer = 10
    Friend Const mHeight As Integer = 11
    Friend Const mBustDepth As Integer = 12
    Friend Const mBustPt As Integer = 13
    Friend Const mBraBust As Integer = 14
    Friend Const mBraBustPt As Integer = 15
    Friend Const mBustMound As Integer = 16
    Friend Const mBustCurve As Integer = 17
    Friend Const mBustRadius As Integer = 18
    Friend Const mBraSize As Integer = 19
    Friend Const mCf As Integer = 20
    Friend Const mFWidth As Integer = 21
    Friend Const mFSlope As Integer = 22
    Friend Const mWeight = 23
    Friend Const mSeatedFigure = 24
    Friend Const mAge = 25

    ''' <summary>
    ''' Module codes 1 to 7.
    ''' </summary>
    Friend Const modBasePatterns As Integer = 1
    Friend Const modTags As Integer = 2
    Friend Const modRules As Integer = 3
    Friend Const modNested As Integer = 4
    Friend Const modClients As Integer = 5
    Friend Const modLayouts As Integer = 6
    Friend Const modTechDrawing As Integer = 7

    ''' <summary>
    ''' The section flags are the consecutive numbers 1 to 6, not powers of two, so they cannot be
    ''' combined with Or: for example, TORSOFLAG Or COLLARFLAG gives 3, which is SLEEVEFLAG.
    ''' </summary>
    Friend Const TORSOFLAG As Integer = 1
    Friend Const COLLARFLAG As Integer = 2
    Friend Const SLEEVEFLAG As Integer = 3
    Friend Const POCKETFLAG As Integer = 4
    Friend Const LOWERFLAG As Integer = 5
    Friend Const DEFAULTSFLAG As Integer = 6

    ''' <summary>
    ''' Cut styles 1 to 4. SlimCut to BootCut further down also start at 1, so the two groups must
    ''' not be mixed.
    ''' </summary>
    Friend Const SlackCut As Integer = 1
    Friend Const TrousersCut As Integer = 2
    Friend Const JeansCut As Integer = 3
    Friend Const CulotteCut As Integer = 4

    ''' <summary>
    ''' Waistline placement, where 0 means there is no waistline.
    ''' </summary>
    Friend Const NoWaistline As Integer = 0
    Friend Const WaistLength As Integer = 1
    Friend Const EmpireLength As Integer = 2
    Friend Const DropLength As Integer = 3
    Friend Const MidriffLength As Integer = 4

    ''' <summary>
    ''' Front dart and style-line choices 0 to 15. The back list below uses the same names with
    ''' other numbers (UPrincessPanel is 5 while BPrincessPanel is 4), so front and back codes are
    ''' not interchangeable.
    ''' </summary>
    Friend Const UNoDart As Integer = 0
    Friend Const UShoulderPrincess As Integer = 1
    Friend Const UArmPrincess As Integer = 2
    Friend Const UNeckPrincess As Integer = 3
    Friend Const USideDart As Integer = 4
    Friend Const UPrincessPanel As Integer = 5
    Friend Const UPanelStyleline As Integer = 6
    Friend Const UFrenchDart As Integer = 7
    Friend Const UArmscyeDart As Integer = 8
    Friend Const UWaistDart As Integer = 9
    Friend Const UShoulderDart As Integer = 10
    Friend Const UNecklineDart As Integer = 11
    Friend Const UCenterDart As Integer = 12
    Friend Const UAsymmetric As Integer = 13
    Friend Const UIntersecting As Integer = 14
    Friend Const UGathers As Integer = 15

    ''' <summary>
    ''' Back dart choices 0 to 9, with 0 meaning no dart, as in the front list.
    ''' </summary>
    Friend Const BNoDart As Integer = 0
    Friend Const BShoulderPrincess As Integer = 1
    Friend Const BArmPrincess As Integer = 2
    Friend Const BNeckPrincess As Integer = 3
    Friend Const BPrincessPanel As Integer = 4
    Friend Const BShoulderDart As Integer = 5
    Friend Const BNeckDart As Integer = 6
    Friend Const BArmscyeDart As Integer = 7
    Friend Const BCenterDart As Integer = 8
    Friend Const BArmscyeUnsewn As Integer = 9

    ''' <summary>
    ''' Arm styles 1 to 9.
    ''' </summary>
    Friend Const ClassicArm = 1
    Friend Const CasualArm = 2
    Friend Const TShirtArm = 3
    Friend Const SleevelessArm = 4
    Friend Const StraightArm = 5
    Friend Const RaglanArm = 6
    Friend Const DolmanArm = 7
    Friend Const KimonoArm = 8
    Friend Const PeasantArm = 9

    ''' <summary>
    ''' Front closure codes are declared out of numeric order: ButtonPlacket is 21, and the rest run
    ''' 0 to 22 apart from LBackButton.
    ''' </summary>
    Friend Const NoClosure = 0
    Friend Const SingleBreasted = 1
    Friend Const ButtonPlacket = 21
    Friend Const FrontZipper = 2
    Friend Const LBackZipper = 3
    Friend Const SideZipper As Integer = 4

    Friend Const FrontOpening As Integer = 7
    ''' <summary>
    ''' LBackButton is 100, far outside the 0 to 22 range of the other closures.
    ''' </summary>
    Friend Const LBackButton As Integer = 100
    Friend Const BackButton As Integer = 8

    Friend Const ZipperFly As Integer = 9
    Friend Const ButtonFly As Integer = 10

    Friend Const VeeFront As Integer = 11
    Friend Const DiagonalClosure As Integer = 12
    Friend Const SurpliceClosure As Integer = 13
    Friend Const BandClosure As Integer = 14
    Friend Const SideButton As Integer = 15
    Friend Const SideGusset As Integer = 16

    Friend Const SideseamPlacket As Integer = 17
    Friend Const ShoulderPlacket As Integer = 18
    Friend Const DropFront As Integer = 19

    Friend Const DoubleBreasted As Integer = 20
    Friend Const HiddenPlacket As Integer = 22

    ''' <summary>
    ''' Back closure codes are a separate numbering: BBackZipper is 1 while LBackZipper above is 3,
    ''' and BackHooks at 20 equals DoubleBreasted.
    ''' </summary>
    Friend Const BBackZipper = 1
    Friend Const BGusset = 2
    Friend Const BPlacket = 3
    Friend Const BOverlap = 4
    Friend Const BackOpening = 5
    Friend Const BLaceClosure As Integer = 16
    Friend Const BackHooks As Integer = 20

    ''' <summary>
    ''' Bra closure styles 1 to 6.
    ''' </summary>
    Friend Const braClosureBackHooks = 1
    Friend Const braClosureFrontHooks = 2
    Friend Const braClosureFrontClasp = 3
    Friend Const braClosureVelcro = 4
    Friend Const braClosureBackLacing = 5
    Friend Const braClosureFrontLacing = 6

    ''' <summary>
    ''' Front necklines run from 1 to 50, then 58. ShawlNeck and LapelNeck both equal 100, so those
    ''' two cannot be told apart by value.
    ''' </summary>
    Friend Const JewelNeck = 1
    Friend Const JeweledVeeNeck = 2
    Friend Const ScoopNeck = 3
    Friend Const VNeck = 4

    Friend Const CurvedVeeNeck = 5

    Friend Const BoatNeck = 6
    Friend Const VeeBoatNeck = 7
    Friend Const SweetheartNeck = 8
    Friend Const SquareNeck = 9
    Friend Const TriangleNeck = 10
    Friend Const KeyholeNeck = 11

    Friend Const DiamondNeck = 12
    Friend Const HorseshoeNeck = 13
    Friend Const SabrinaNeck = 14
    Friend Const CrewNeck = 15
    Friend Const FunnelNeck = 16
    Friend Const ShelleyNeck = 17

    Friend Const StraightNeck = 18
    Friend Const SurpliceNeck = 19
    Friend Const BandNeck = 20
    Friend Const BuiltUpNeck = 21
    Friend Const CowlNeck = 22
    Friend Const PleatedCowlNeck = 23
    Friend Const SallyNeck = 24
    Friend Const PleatedNeck = 25

    Friend Const ShirredNeck = 26
    Friend Const SteppedNeck = 27
    Friend Const TajNeck = 28
    Friend Const VeeFrontNeck = 29
    Friend Const DiagonalNeck = 30
    Friend Const VictorianNeck = 31

    Friend Const AsianNeck = 32
    Friend Const PlungeNeck = 33
    Friend Const BellNeck = 34
    Friend Const DoublePointedNeck = 35
    Friend Const InvertedTriangleNeck = 36
    Friend Const HeartNeck = 37

    Friend Const OvalNeck = 38
    Friend Const OpenSquareNeck = 39
    Friend Const PetalNeck = 40
    Friend Const PointedNeck = 41
    Friend Const RoundedSquareNeck = 42
    Friend Const ScallopedNeck = 43

    Friend Const StarNeck = 44
    Friend Const TeardropNeck = 45
    Friend Const TunicNeck = 46
    Friend Const NotchedVeeNeck = 47
    Friend Const PointedUpVeeNeck = 48
    Friend Const NotchedSquareNeck = 49

    Friend Const PointedSweetheartNeck = 50

    ''' <summary>
    ''' 51 to 57 are unused, so NotchedScoopNeck stands alone at 58.
    ''' </summary>
    Friend Const NotchedScoopNeck = 58

    Friend Const ShawlNeck = 100
    Friend Const LapelNeck = 100

    ''' <summary>
    ''' Back necklines form their own list, 1 to 44, each value used once, so BJewelNeck and
    ''' JewelNeck share 1 only by chance.
    ''' </summary>
    Friend Const BJewelNeck = 1
    Friend Const BScoopNeck = 2
    Friend Const BVNeck = 3
    Friend Const BBoatNeck = 4
    Friend Const BCurvedVeeNeck = 5
    Friend Const BSquareNeck = 6
    Friend Const BRacingBack = 7
    Friend Const BCrewNeck = 8
    Friend Const BCowlNeck = 9
    Friend Const BPleatedCowlNeck = 10
    Friend Const BBuiltUpNeck = 11
    Friend Const BVictorianNeck = 12
    Friend Const BSabrinaNeck = 13
    Friend Const BKeyHoleNeck = 14
    Friend Const BDiamondNeck = 15
    Friend Const BStraightNeck = 16
    ''' <summary>
    ''' BFunnelNeck and BPlungeNeck take 43 and 44, the top of the range, although they are declared
    ''' between 16 and 17.
    ''' </summary>
    Friend Const BFunnelNeck = 43
    Friend Const BPlungeNeck = 44
    Friend Const BDoubleDiamondNeck = 17
    Friend Const BDoubleKeyholeNeck = 18
    Friend Const BDoubleTriangleNeck = 19
    Friend Const BHexagonNeck = 20
    Friend Const BHorseshoeNeck = 21
    Friend Const BInvertedTriangleNeck = 22
    Friend Const BLacedNeck = 23
    Friend Const BOpenSquareNeck = 24
    Friend Const BHeartNeck = 25
    Friend Const BPointedNeck = 26
    Friend Const BRoundedSquareNeck = 27
    Friend Const BScallopedNeck = 28
    Friend Const BSweetheartNeck = 29
    Friend Const BTeardropNeck = 30
    Friend Const BTriangleNeck = 31
    Friend Const BWideDiamondNeck = 32
    Friend Const BWideVeeNeck = 33
    Friend Const BPetalNeck = 34
    Friend Const BOvalNeck = 35
    Friend Const BBellNeck = 36
    Friend Const BStarNeck = 37
    Friend Const BDoublePointedNeck = 38
    Friend Const BKnottedNeck = 39
    Friend Const BOpenCowlNeck = 40
    Friend Const BOpenScallopNeck = 41
    Friend Const BTunicNeck = 42

    ''' <summary>
    ''' Sleeve styles 1 to 42, each used once.
    ''' </summary>
    Friend Const BindingSlv = 1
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
    Friend Const BishopSlv = 12
    Friend Const CircularSlv = 13
    Friend Const JulietSlv = 14
    Friend Const FlangeSlv = 15
    Friend Const CutOnCapSlv = 16
    Friend Const OffShoulderSlv = 17
    Friend Const LegOMuttonSlv = 18
    Friend Const LanternSlv = 19
    Friend Const CutOnFlaredSlv = 20
    Friend Const ShortCapSlv = 21
    Friend Const SlitSlv = 22
    Friend Const RuchedSlv = 23
    Friend Const FitFlareSlv = 24
    Friend Const RuffleSlv = 25
    Friend Const FlaredGoredSlv = 26
    Friend Const ShortFlangeSlv = 27
    Friend Const HalfCircleSlv = 28

    Friend Const OversizedSlv = 29
    Friend Const TwoPcCurvedSlv = 30
    Friend Const ThreePcCurvedSlv = 31
    Friend Const RaglanSlv = 32
    Friend Const DolmanSlv = 33
    Friend Const KimonoSlv = 34
    Friend Const OffsetCircleSlv = 35
    Friend Const ShirredSlv = 36
    Friend Const TwoPieceSlv = 37
    Friend Const JulietPointedSlv = 38
    Friend Const OverarmSeamSlv = 39
    Friend Const CenterPlacketSlv = 40
    Friend Const ShapedTwoPcSlv = 41
    Friend Const PuffedCapSlv = 42

    ''' <summary>
    ''' These eight sleeve names all equal 100, so a test against any one of them also matches the
    ''' other seven.
    ''' </summary>
    Friend Const CrescentSlv = 100
    Friend Const CapeletSlv = 100
    Friend Const DrapedSlv = 100
    Friend Const FullOffShoulderSlv = 100
    Friend Const CapeSlv = 100
    Friend Const MockTwoPcSlv = 100
    Friend Const CaftanSlv = 100
    Friend Const FacingSlv = 100

    ''' <summary>
    ''' Cuff styles 1 to 24 with no gaps.
    ''' </summary>
    Friend Const BarrelCuffs = 1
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
    Friend Const BindingCuffs = 21
    Friend Const FoldBackCuffs = 22
    Friend Const FacedZipperCuffs = 23
    Friend Const CasingCuffs = 24

    ''' <summary>
    ''' Collars cover 0 to 63 exactly once each, with 0 meaning no collar; 42 and 43 are declared
    ''' after 48.
    ''' </summary>
    Friend Const Collarless = 0
    Friend Const ConvertibleCol = 1
    Friend Const ShirtCol = 2
    Friend Const CrossOverCol = 3
    Friend Const MandarinCol = 4
    Friend Const BandCol = 5
    Friend Const NehruCol = 6
    Friend Const WingTipCol = 7
    Friend Const KnitBandCol = 8
    Friend Const TurtleNeckCol = 9
    Friend Const BowTieCol = 10
    Friend Const TabCol = 11
    Friend Const RuffleCol = 12
    Friend Const FlatCol = 13
    Friend Const PeterPanCol = 14
    Friend Const OffShoulderCol = 15
    Friend Const FittedHoodCol = 16
    Friend Const LooseHoodCol = 17
    Friend Const VNeckCol As Integer = 18
    Friend Const SailorCol As Integer = 19
    Friend Const SailorInsetCol As Integer = 20
    Friend Const ItalianCol As Integer = 21
    Friend Const FlounceCol As Integer = 22
    Friend Const VeeRibbingCol As Integer = 23
    Friend Const ScoopNeckCol As Integer = 24
    Friend Const SquareNeckCol As Integer = 25
    Friend Const NotchedCol As Integer = 26
    Friend Const ShawlCol As Integer = 27
    Friend Const RevereCol As Integer = 28
    Friend Const RibbingCol As Integer = 29
    Friend Const DartedCol As Integer = 30
    Friend Const InsetCowlCol As Integer = 31
    Friend Const WrappedTieCol As Integer = 32
    Friend Const DrapedCol As Integer = 33
    Friend Const BoatNeckCol As Integer = 34
    Friend Const GatheredCol As Integer = 35
    Friend Const StandFallCol As Integer = 36
    Friend Const SportCol As Integer = 37
    Friend Const BindingCol As Integer = 38
    Friend Const SportHoodCol As Integer = 39
    Friend Const HenleyCol As Integer = 40
    Friend Const MockTurtleneckCol As Integer = 41
    Friend Const VeeNotchedCol As Integer = 44
    Friend Const VeeStarCol As Integer = 45
    Friend Const VeeWingCol As Integer = 46
    Friend Const VeeCloverCol As Integer = 47
    Friend Const CutOnBandCol As Integer = 48

    Friend Const DressShirtCol = 42
    Friend Const PleatedCol = 43
    Friend Const SquareCol As Integer = 49
    Friend Const CowlCol As Integer = 50

    Friend Const ShapedHoodCol = 51
    Friend Const CapeCol = 52
    Friend Const BerthaCol = 53
    Friend Const SideDrapeCol = 54
    Friend Const WrappedConvertibleCol = 55
    Friend Const WrappedVeeCol = 56
    Friend Const WrappedFlatCol = 57
    Friend Const FlatJabotCol = 58
    Friend Const VeeJabotCol = 59
    Friend Const VeeTieCol = 60
    Friend Const FlatTieCol = 61
    Friend Const ShoulderTiesCol = 62

    Friend Const BackTieCol As Integer = 63

    ''' <summary>
    ''' Leg shapes 1 to 5, a separate group from SlackCut to CulotteCut.
    ''' </summary>
    Friend Const SlimCut = 1
    Friend Const TaperedCut = 2
    Friend Const FlaredCut = 3
    Friend Const StraightCut = 4
    Friend Const BootCut = 5

    ''' <summary>
    ''' Waist finishes 1 to 5.
    ''' </summary>
    Friend Const WaistCasing = 1
    Friend Const Waistband = 2
    Friend Const WaistDrawstring = 3
    Friend Const WaistRibbing = 4
    Friend Const WaistFacing = 5

    ''' <summary>
    ''' Waist fit levels 1 to 3, from fitted to unfitted.
    ''' </summary>
    Friend Const WaistFitted = 1
    Friend Const WaistSemiFitted = 2
    Friend Const WaistUnfitted = 3

    ''' <summary>
    ''' Bra shape codes start at 0.
    ''' </summary>
    Friend Const braMinimizer = 0
    Friend Const braFlat = 1
    Friend Const braOval = 2
    Friend Const braRound = 3
    Friend Const braRoundest = 4

    ''' <summary>
    ''' Pocket styles 1 to 10, declared out of order: pktScoop is 7 and is listed before pktWestern
    ''' at 6.
    ''' </summary>
    Friend Const pktZipPouch = 1
    Friend Const pktWelt = 2
    Friend Const pktInseam = 3
    Friend Const pktControl = 4
    Friend Const pktTrouser = 5
    Friend Const pktScoop = 7
    Friend Const pktWestern = 6
    Friend Const pktJeans = 9
    Friend Const pktSlash = 8
    Friend Const pktFrontHip = 10

    ''' <summary>
    ''' Hem shapes 1 to 3.
    ''' </summary>
    Friend Const HemStraight = 1
    Friend Const HemFlared = 2
    Friend Const HemCurved = 3

    ''' <summary>
    ''' Yoke seam positions 1 to 5.
    ''' </summary>
    Friend Const YokeSeamArmscye = 1
    Friend Const YokeSeamShoulder = 2
    Friend Const YokeSeamChest = 3
    Friend Const YokeSeamNeck = 4
    Friend Const YokeSeamTuxedo = 5

    ''' <summary>
    ''' Yoke styles 1 to 3.
    ''' </summary>
    Friend Const YokeStyleStraight = 1
    Friend Const YokeStyleCurved = 2
    Friend Const YokeStyleVee = 3

    ''' <summary>
    ''' Pant lengths 1 to 5, from shortest to ankle.
    ''' </summary>
    Friend Const PantLenShorts = 1
    Friend Const PantLenBermuda = 2
    Friend Const PantLenKnee = 3
    Friend Const PantLenCapri = 4
    Friend Const PantLenAnkle = 5

    ''' <summary>
    ''' Pleat positions 1 to 5.
    ''' </summary>
    Friend Const CfPleat = 1
    Friend Const CbPleat = 2
    Friend Const SsPleat = 3
    Friend Const FKickPleat As Integer = 4
    Friend Const BKickPleat As Integer = 5

    ''' <summary>
    ''' Sleeve lengths 1 to 4, from short to wrist.
    ''' </summary>
    Friend Const SlvLenShort = 1
    Friend Const SlvLenElbow = 2
    Friend Const SlvLenThreeQtr = 3
    Friend Const SlvLenWrist = 4

    ''' <summary>
    ''' Sleeve seam shapes 1 to 6.
    ''' </summary>
    Friend Const slvSeamTapered = 1
    Friend Const slvSeamStraight = 2
    Friend Const slvSeamCurved = 3
    Friend Const slvSeamWristDart = 4
    Friend Const slvSeamElbowDart = 5
    Friend Const slvSeamFlared = 6

    ''' <summary>
    ''' Sleeve hem styles 1 to 8; slvHemWingTip is 8 and is declared before slvHemGodet at 7.
    ''' </summary>
    Friend Const slvHemStraight = 1
    Friend Const slvHemCurved = 2
    Friend Const slvHemGathered = 3
    Friend Const slvHemPleated = 4
    Friend Const slvHemNotched = 5
    Friend Const slvHemPointed = 6
    Friend Const slvHemWingTip = 8
    Friend Const slvHemGodet = 7

    ''' <summary>
    ''' Leg cut styles 1 to 6.
    ''' </summary>
    Friend Const leoHipCut = 1
    Friend Const leoHighHipCut = 2
    Friend Const leoHighCut = 3
    Friend Const leoThighCut = 4
    Friend Const leoLittleBoy = 5
    Friend Const leoFlounced = 6

    ''' <summary>
    ''' Style lines start at 1 for none, unlike the groups that use 0 for none.
    ''' </summary>
    Friend Const stylelineNone = 1
    Friend Const stylelinePrincess = 2
    Friend Const stylelineEmpire = 3

    ''' <summary>
    ''' Swim styles 1 to 4.
    ''' </summary>
    Friend Const swimTank = 1
    Friend Const swimBandeau = 2
    Friend Const swimHalter = 3
    Friend Const swimFlounced = 4

    ''' <summary>
    ''' Hemline finishes 1 to 8.
    ''' </summary>
    Friend Const HemlineStirrups = 1
    Friend Const HemlineBand = 2
    Friend Const HemlineRuffles = 3
    Friend Const HemlineFlounce = 4
    Friend Const HemlineCuffs = 5
    Friend Const HemlineGodets = 6
    Friend Const HemlineHandkerchief = 7
    Friend Const HemlineRibbing = 8

    ''' <summary>
    ''' No skirt hem is 0. Every other skirt hem below equals 100, so those five cannot be told
    ''' apart by value.
    ''' </summary>
    Friend Const SkirtHemNone As Integer = 0

    Friend Const SkirtHemGraduated As Integer = 100
    Friend Const SkirtHemScallops As Integer = 100
    Friend Const SkirtHemPoints As Integer = 100
    Friend Const SkirtHemHandkerchief As Integer = 100
    Friend Const SkirtHemPleats As Integer = 100

    ''' <summary>
    ''' Pant styles 1 to 7.
    ''' </summary>
    Friend Const pntClassic = 1
    Friend Const pntPrincess = 2
    Friend Const pntBriefs = 3
    Friend Const pntBooty = 4
    Friend Const pntSidePanel = 5
    Friend Const pntChevron = 6
    Friend Const pntBikePants = 7

    ''' <summary>
    ''' Sheath lengths 1 to 6, from shortest to floor.
    ''' </summary>
    Friend Const sheathLenShort = 1
    Friend Const sheathLenMini = 2
    Friend Const sheathLenKnee = 3
    Friend Const sheathLenMidi = 4
    Friend Const sheathLenMaxi = 5
    Friend Const sheathLenFloor = 6

    ''' <summary>
    ''' Skirt lengths 1 to 5, one step fewer than the sheath lengths, so the same name maps to
    ''' different numbers in the two groups.
    ''' </summary>
    Friend Const skirtLenMini = 1
    Friend Const skirtLenKnee = 2
    Friend Const skirtLenMidi = 3
    Friend Const skirtLenMaxi = 4
    Friend Const skirtLenFloor = 5

    ''' <summary>
    ''' Waistline shapes 1 to 3.
    ''' </summary>
    Friend Const waistStraight = 1
    Friend Const waistPointedUp = 2
    Friend Const waistPointedDown = 3

    ''' <summary>
    ''' Wrap styles 1 to 6.
    ''' </summary>
    Friend Const sktWrapStraight = 1
    Friend Const sktWrapDiagonal = 2
    Friend Const sktWrapRounded = 3
    Friend Const sktWrapCurved = 4
    Friend Const sktWrapScalloped = 5
    Friend Const sktWrapPetal = 6

    ''' <summary>
    ''' Bodice styles 1 to 13, each used once, though 12 and 13 are declared before 8 to 11.
    ''' </summary>
    Friend Const bodTank = 1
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

    ''' <summary>
    ''' Active style codes 1 to 7.
    ''' </summary>
    Friend Const actClassic = 1
    Friend Const actHalter = 2
    Friend Const actBandeau = 3
    Friend Const actOneShoulder = 4
    Friend Const actBallerina = 5
    Friend Const actSpaghettiStrap = 6
    Friend Const actRaglan = 7

    ''' <summary>
    ''' Skirt styles 1 to 7.
    ''' </summary>
    Friend Const sktClassic = 1
    Friend Const sktGored = 2
    Friend Const sktGathered = 3
    Friend Const sktFlounced = 4
    Friend Const sktHandkerchief = 5
    Friend Const sktScarfHem = 6
    Friend Const sktSlashWaist = 7

End Module
