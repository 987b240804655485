Module modConstants
    'these constants are visible to all functions in the project and control program flow.

    Friend Const sBlueBorder As String = "images/grdBlue.png" 'Theme formatting for Blue user Interface control frames
    Friend Const sRedBorder As String = "images/grdRed.png" 'Theme formatting for Red user Interface control frames
    Friend Const sGreenBorder As String = "images/grdGreen.png" 'Theme formatting for Green user Interface control frames
    Friend Const sGoldBorder As String = "images/grdGold.png" 'Theme formatting for Gold user Interface control frames
    Friend Const sGrayBorder As String = "images/grdGray.png" 'Theme formatting for Gray user Interface control frames
    Friend Const sBlueBorderLg As String = "images/grdBlueLg.png" 'Theme formatting for Blue user Interface control frames
    Friend Const sRedBorderLg As String = "images/grdRedLg.png" 'Theme formatting for Red user Interface control frames
    Friend Const sGreenBorderLg As String = "images/grdGreenLg.png" 'Theme formatting for Green user Interface control frames
    Friend Const sGoldBorderLg As String = "images/grdGoldLg.png" 'Theme formatting for Gold user Interface control frames
    Friend Const sGrayBorderLg As String = "images/grdGrayLg.png" 'Theme formatting for Gray user Interface control frames
    Friend Const sBlueBorderXLg As String = "images/grdBlueXLg.png" 'Theme formatting for Blue user Interface control frames
    Friend Const sRedBorderXLg As String = "images/grdRedXLg.png" 'Theme formatting for Red user Interface control frames
    Friend Const sGreenBorderXLg As String = "images/grdGreenXLg.png" 'Theme formatting for Green user Interface control frames
    Friend Const sGoldBorderXLg As String = "images/grdGoldXLg.png" 'Theme formatting for Gold user Interface control frames
    Friend Const sGrayBorderXLg As String = "images/grdGrayXLg.png" 'Theme formatting for Gray user Interface control frames


    'Line Pattern Constants for drawing
    Friend Const LineDotted = 9
    Friend Const LineDashed = 18
    Friend Const LineDotDash = 41
    Friend Const LineDashed3 = 26
    Friend Const LineSolidDashed = 13
    'Garment Types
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
    Friend Const gtHistoric = 14
    Friend Const gtCollections = 15

    Friend Const FG7 = 6 'model number for measurement dlg
    Friend Const CYVERA7 = 2 'codes for program user and model selection in measurement taking dialog
    'main menu constant codes
    Friend Const conPrintSummary = 4
    Friend Const conSaveSummary = 3

    'Registration constants
    Friend Const remCheckUpdates = 1
    Friend Const remBackUp = 2
    Friend Const remTakeMeas = 3
    Friend Const remSeams = 4
    Friend Const remPrintMarks = 5
    Friend Const remPrintPDF = 6

    ''' <summary>
    ''' Stretch codes run from 0 to 8, and zero means no stretch.
    ''' </summary>
    Friend Const stNoStretch = 0
    Friend Const stWoven = 1
    Friend Const stStable = 2
    Friend Const stModerate = 3
    Friend Const stStretchy = 4
    Friend Const stSuper = 5
    Friend Const stTwoWay = 6
    Friend Const stFourWay = 7
    Friend Const stRib = 8

    ''' <summary>
    ''' The three lower-case codes share the FormWindowState numbering (Normal 0, Minimized 1,
    ''' Maximized 2). SW_SHOWDEFAULT is the Win32 ShowWindow value 10, which belongs to a separate
    ''' numbering, so don't mix the two sets.
    ''' </summary>
    Friend Const sw_Minimized = 1
    Friend Const sw_Normal = 0
    Friend Const sw_Maximized = 2
    Friend Const SW_SHOWDEFAULT = 10

    ''' <summary>
    ''' This agrees with Math.PI to 14 decimal places.
    ''' </summary>
    Friend Const PI = 3.14159265358979 'pi constant
    Friend Const Epsilon = 0.005  'an allowance for rounding errors

    'used to control messagebox options on calls to control what buttons to display
    Friend Const MsgBoxOk = 1 'message will only have one option, ok
    Friend Const MsgBoxYesNo = 2 'message will have two options, yes and no
    Friend Const MsgBoxYesNoCancel = 3 'message will have three options, yes, no and cancel
    Friend Const MsgOk = 0 'return code for ok button
    Friend Const MsgYes = 2 'return code for yes button
    Friend Const MsgNo = 1 'return code for no button
    Friend Const MsgCancel = 3 'return code for cancel button
    'used to control graphic objects to be deleted
    Friend Const objArcs = 8
    Friend Const objCircles = 3
    Friend Const objParabola = 102
    Friend Const objLines = 1
    Friend Const objPoints = 2
    Friend Const objRectangles = 4
    Friend Const objText = 7
    Friend Const objSymbols = 14
    Friend Const objSpecs = 103

    'constants to control figure parameters
    Friend Const figWomen = 0
    Friend Const figMen = 1
    Friend Const figChildren = 2

  
    'used to obtain model measurements
    Friend Const mChest = 1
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
    Friend Const mBraBust = 14
    Friend Const mBraBustPt = 15
    Friend Const mBustMound = 16
    Friend Const mBustCurve = 17
    Friend Const mBustRadius = 18
    Friend Const mBraSize = 19
    Friend Const mCf = 20
    Friend Const mFWidth = 21
    Friend Const mFSlope = 22
    Friend Const mWeight = 23
    Friend Const mSeatedFigure = 24
    Friend Const mAge = 25

    'master flags for program control
    Friend Const TORSOFLAG = 1
    Friend Const COLLARFLAG = 2
    Friend Const SLEEVEFLAG = 3
    Friend Const POCKETFLAG = 4
    Friend Const LOWERFLAG = 5
    Friend Const DEFAULTSFLAG = 6

    Friend Const SlackCut = 1
    Friend Const TrousersCut = 2
    Friend Const JeansCut = 3
    Friend Const CulotteCut = 4

    'classic definitions of Waistline types
    Friend Const NoWaistline = 0
    Friend Const WaistLength = 1
    Friend Const MidriffLength = 2
    Friend Const EmpireLength = 3
    Friend Const DropLength = 4
    Friend Const StraightRaised = 5

    'classic dart styles for upper garments
    Friend Const USideWaistDart = 1
    Friend Const UFrenchDart = 2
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

    'classic dart styles for back
    Friend Const BNoDart = 0
    Friend Const BShoulderDart = 1
    Friend Const BNeckDart = 2
    Friend Const BArmscyeDart = 3
    Friend Const BCenterDart = 4
    Friend Const BShoulderPrincess = 5
    Friend Const BArmPrincess = 6
    Friend Const BNeckPrincess = 7
    Friend Const BPrincessPanel = 8
    Friend Const BArmscyeUnsewn = 9


    ' arm classifications
    Friend Const ClassicArm = 1
    Friend Const CasualArm = 2
    Friend Const TShirtArm = 3
    Friend Const SleevelessArm = 4
    Friend Const StraightArm = 5
    Friend Const RaglanArm = 6
    Friend Const DolmanArm = 7
    Friend Const KimonoArm = 8
    Friend Const PeasantArm = 9

    'closure styles
    Friend Const NoClosure = 0            'from cut
    Friend Const SingleBreasted = 1       'from cut
    Friend Const DoubleBreasted = 2       'from cut
    Friend Const FrontZipper = 3
    Friend Const BackZipper = 4
    Friend Const SideZipper = 5
    Friend Const BackButton = 6
    Friend Const HiddenPlacket = 7
    Friend Const ButtonPlacket = 8
    Friend Const ZipperFly = 9
    Friend Const ButtonFly = 10
    Friend Const VeeFront = 11
    Friend Const Diagonal = 12
    Friend Const Surplice = 13
    Friend Const WrapClosure = 14

    'Neck line classifications for Front, for back uses B constants 
    Friend Const JewelNeck = 1
    Friend Const ScoopNeck = 2
    Friend Const VNeck = 3
    Friend Const BoatNeck = 4
    Friend Const SweetheartNeck = 5
    Friend Const SquareNeck = 6
    Friend Const FunnelNeck = 7
    Friend Const DrapedNeck = 8
    Friend Const TriangleNeck = 9
    Friend Const KeyholeNeck = 10
    Friend Const LapelNeck = 11
    Friend Const ShawlNeck = 12
    Friend Const SurpliceNeck = 13
    Friend Const BandNeck = 14
    Friend Const BuiltUpNeck = 15
    Friend Const CurvedVeeNeck = 16
    Friend Const VeeBoatNeck = 17
    Friend Const DiamondNeck = 18
    Friend Const HorseshoeNeck = 19
    Friend Const CowlNeck = 20
    Friend Const PleatedCowlNeck = 21
    Friend Const StraightNeck = 22
    Friend Const SabrinaNeck = 23
    Friend Const PleatedNeck = 24
    Friend Const ShirredNeck = 25
    Friend Const SteppedNeck = 26
    Friend Const TajNeck = 27
    Friend Const JeweledVeeNeck = 28
    Friend Const VeeFrontNeck = 29
    Friend Const DiagonalNeck = 30
    ''' <summary>
    ''' The values here are not in listed order: CrewNeck is 33, after VictorianNeck 31 and
    ''' AsianNeck 32.
    ''' </summary>
    Friend Const CrewNeck = 33
    Friend Const VictorianNeck = 31
    Friend Const AsianNeck = 32

    'Neckline classifications for back
    Friend Const BJewelNeck = 1
    Friend Const BScoopNeck = 2
    Friend Const BVNeck = 3
    Friend Const BBoatNeck = 4
    Friend Const BCurvedVeeNeck = 5
    Friend Const BSquareNeck = 6
    Friend Const BDiamondNeck = 7
    Friend Const BCowlNeck = 8
    Friend Const BPleatedCowlNeck = 9
    Friend Const BFunnelNeck = 10
    Friend Const BBuiltUpNeck = 11
    Friend Const BVictorianNeck = 12
    Friend Const BSabrinaNeck = 13
    Friend Const BKeyHoleNeck = 14
    Friend Const RacerBack = 15
    Friend Const BStraightNeck = 16

    'sleeve classificatons - for standard sleeves
    Friend Const ArmFacing = 1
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
    Friend Const SlitSlv = 36
    Friend Const ShortFlangeSlv = 37

    'cuff classifications
    Friend Const BarrelCuffs = 1
    Friend Const FrenchCuffs = 2
    Friend Const KnitCuffs = 3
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

    'collar classifications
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
    Friend Const VNeckCol = 18
    Friend Const SailorCol = 19
    Friend Const SailorInsetCol = 20
    Friend Const ItalianCol = 21
    Friend Const FlounceCol = 22
    Friend Const BellCol = 23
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
    ''' <summary>
    ''' PleatedDrapeCol is 39 and FlaredCol is 38, listed out of order. Collar codes reach 40 with
    ''' OffShoulderCol.
    ''' </summary>
    Friend Const PleatedDrapeCol = 39
    Friend Const FlaredCol = 38
    Friend Const OffShoulderCol = 40

    'pants size style codes
    Friend Const Collarless = 0
    Friend Const SlimCut = 1
    Friend Const TaperedCut = 2
    Friend Const FlaredCut = 3
    Friend Const StraightCut = 4
    Friend Const BootCut = 5

    'waistline style classifications 
    Friend Const Waistband = 1               'typicall waistband
    Friend Const WaistFacing = 2             'faced open waistband similar to collar band
    Friend Const WaistElastic = 3            'elastic inset in a typical waistband
    Friend Const WaistElasticBack = 4        'elastic inset in back of waist band
    Friend Const WaistHighWaist = 5          'high waist style waistline
    Friend Const WaistContoured = 6          'contoured waistline
    Friend Const WaistElasticFront = 7       'waistline that has elastic at front
    Friend Const WaistDartsElastic = 8       'darted waistline with an elastic inset
    Friend Const WaistYoked = 9             'waistline treated with a yoke 
    Friend Const WaistCurved = 10
    Friend Const WaistFacedElastic = 11
    'waistline definitions for client measurements
    Friend Const WaistFitted = 1
    Friend Const WaistSemiFitted = 2
    Friend Const WaistUnfitted = 3

    '2020 bra cup sizes listed
    Friend Const braMinimizer = 0
    Friend Const braFlat = 1
    Friend Const braOval = 2
    Friend Const braRound = 3
    Friend Const braRoundest = 4

    ''' <summary>
    ''' Module codes run from 1 to 7.
    ''' </summary>
    Friend Const modBasePatterns = 1
    Friend Const modTags = 2
    Friend Const modRules = 3
    Friend Const modNested = 4
    Friend Const modClients = 5
    Friend Const modLayouts = 6
    Friend Const modTechDrawing = 7
End Module
