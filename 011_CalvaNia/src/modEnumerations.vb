' Declares the numeric codes that style settings, pattern pieces and CAD layers are compared with:
' Integer enums in modEnumerations, in small holder classes and modules, and plain constants.
' Nothing here runs; every member is a compile-time constant that other code tests against stored
' numbers such as the garment type or a button's Tag. Several enums take their values from the ly
' layer constants, so they move whenever those change, while eaLayers uses fixed literals. Many
' members share a value with a sibling, so a test against one name also matches the other. With
' Option Strict Off, these values convert to and from Integer implicitly.
Option Strict Off
Option Explicit On

''' <summary>
''' The enumerations the drafting, navigation and marking modules compare style settings and layers with.
''' Values follow the order the code first names them in (a None-like member is 0).
''' </summary>
Partial Module modEnumerations

    ''' <summary>
    ''' Values run from 0 to 11 without gaps. The language still accepts any other Integer cast to
    ''' this type, but such a value matches no member name.
    ''' </summary>
    Friend Enum ArmHoleType
        HiArmHole = 0
        SideArmhole = 1
        DropArmhole = 2
        Sleeveless = 3
        RaglanArmhole = 4
        DolmanArmhole = 5
        KimonoArmhole = 6
        PeasantArmhole = 7
        HighSleeveless = 8
        DepthMinusAHDepth = 9
        KimonoDepth = 10
        DepthMinusAHdepthMinusBNDepth = 11
    End Enum

    Friend Enum ArmType
        PrincessSeamArmhole = 0
    End Enum

    Friend Enum Armhole
        Princess = 0
    End Enum

    Friend Enum BackDartsKnits
        noDart = 0
        oneDart = 1
    End Enum

    Friend Enum BackDartsWovens
        TwoBackShoulderDart = 0
    End Enum

    Friend Enum BackPieceConstant
        UCBackNum = 0
    End Enum

    ''' <summary>
    ''' Each member is the value of the matching ly constant rather than a literal, so
    ''' BodiceMarkingLayers.lFront and lyLFront always compare equal. The ly constants must stay
    ''' compile-time constants for these declarations to build.
    ''' </summary>
    Friend Enum BodiceMarkingLayers
        lFront = lyLFront
        lBack = lyLBack
        lSFront = lyLSFront
        lSBack = lyLSBack
        lCFront = lyLCFront
        lCBack = lyLCBack
    End Enum

    ''' <summary>
    ''' Numbered like eBodySide for the two sides (right 0, left 1), so a side stored from either
    ''' enum compares equal to the same side in the other. eBodySide adds Sleeve as 2.
    ''' </summary>
    Friend Enum BodySide
        RightSide = 0
        leftside = 1
    End Enum

    ''' <summary>
    ''' Starts at 1 with no 0 member, so a variable left at its default 0 matches neither Men nor
    ''' Children. eBodyType numbers the same two kinds 1 and 2 and gives Women the 0.
    ''' </summary>
    Friend Enum BodyType
        Men = 1
        Children = 2
    End Enum

    ''' <summary>
    ''' The closure, panel and skirt-tier settings share one run from 0 to 7, so each number names
    ''' exactly one setting across all three groups.
    ''' </summary>
    Friend Enum CConstants
        CStyle_Closed = 0
        CClosure_ZipperWithWaistbandOnFold = 1
        CClosure_NoCenterSeamOnFold = 2
        CPanelStyle_Curved = 3
        CPanelStyle_Contoured = 4
        CSkirt_OneTier = 5
        CSkirt_TwoTiers = 6
        CSkirt_ThreeTiers = 7
    End Enum

    Friend Enum CadColors
        Layer = 0
    End Enum

    ''' <summary>
    ''' Pattern is -1, the same number Cad.CadLayers.Pattern holds, so code naming the layer through
    ''' either enum passes the same argument.
    ''' </summary>
    Friend Enum CadLayers
        Pattern = -1
    End Enum

    Friend Enum Closure
        CasingAll = 0
        MgtCasing = 1
        Centre = 2
    End Enum

    Friend Enum ClosureStyles
        ButtonClosureatSideSeam = 0
        ClosureonSide = 1
        ZipperClosureatCenterBackSeam = 2
        ClosureonBack = 3
    End Enum

    Friend Enum ClosureTypes
        WrapClosure = 0
        CrossClosure = 1
    End Enum

    Friend Enum ComponentFlag
        Foundation = 0
        FSeat = 1
        FSeatCutOnFold = 2
        HL = 3
    End Enum

    Friend Enum Components
        Sleeve = 0
        Collar = 1
        Pocket = 2
    End Enum

    Friend Enum DartConstants
        btsBodiceDart = 0
        btsDirectionalDarts = 1
    End Enum

    Friend Enum DartShapeType
        NippleDartShape = 0
    End Enum

    Friend Enum DartStyles
        NoDarts = 0
        ArmscyeDarts = 1
        Sheath = 2
        WaistDarts = 3
        ArmscyePrincess = 4
    End Enum

    Friend Enum Darts
        Princess = 0
    End Enum

    ''' <summary>
    ''' Declared out of numeric order: STYLE is 1, COLLARS 2, SLEEVES 3 and POCKETS 4. Read the
    ''' values, not the order.
    ''' </summary>
    Friend Enum ENUM_COMPONENT_FLAG
        SLEEVES = 3
        COLLARS = 2
        POCKETS = 4
        STYLE = 1
    End Enum

    Friend Enum ENUM_FRONT_NECKS
        BOAT_NECK_WIDE = 0
        SQUARE_NECK = 1
    End Enum

    Friend Enum ENUM_GARMENT_TYPE
        SARI = 0
        SHIRT_MALE = 1
        SHORTS = 2
    End Enum

    Friend Enum EnumArmPieceType
        Regular = 0
    End Enum

    Friend Enum EnumBDartShape
        Straight = 0
    End Enum

    ''' <summary>
    ''' Shoulder and Shoulder_Dart are both 1, so either name matches a stored 1. Turning 1 back
    ''' into text gives only one of the two names. No member holds 6.
    ''' </summary>
    Friend Enum EnumBackDarts
        None = 0
        Shoulder = 1
        Elbow = 2
        Lateral = 3
        Fffd = 4
        Pleats_Empire = 5
        Shoulder_Dart = 1
        Empire = 7
        Gatherer_Waist = 8
        Waist_Pleats = 9
        Waist_Dart = 10
    End Enum

    Friend Enum EnumCBBackStyle
        Straight = 1
    End Enum

    Friend Enum EnumCollar
        None = 0
    End Enum

    Friend Enum EnumCollarRollType
        Roll = 3
    End Enum

    Friend Enum EnumCollarStyleLine
        Straight = 1
    End Enum

    Friend Enum EnumCrotchCut
        Slack = 1
    End Enum

    Friend Enum EnumDressSkirt
        Classic = 1
    End Enum

    Friend Enum EnumDressSkirtLength
        Knee = 2
        Pants = 5
    End Enum

    Friend Enum EnumFDartShape
        Straight = 0
        Side_Release_Tucks = 1
    End Enum

    Friend Enum EnumFormDarts
        ShoulderSide = 1
        Diagonal = 2
        RotateToArmhole = 3
    End Enum

    Friend Enum EnumFormWaistStyle
        Straight = 1
    End Enum

    Friend Enum EnumGodetStyle
        Triangle = 1
    End Enum

    ''' <summary>
    ''' Straight and Rotated share 1. The SsHH names are not in numeric order: SsHH1 is 3, SsHH5 is
    ''' 4 and SsHH4 is 6.
    ''' </summary>
    Friend Enum EnumHemShape
        Straight = 1
        Rotated = 1
        P5Ball = 2
        SsHH1 = 3
        SsHH5 = 4
        SsBall = 5
        SsHH4 = 6
    End Enum

    ''' <summary>
    ''' Both members are 1, so Straight and Curved cannot be told apart once stored. The same holds
    ''' for None and Standard in EnumHemlineTreatment, which are both 0.
    ''' </summary>
    Friend Enum EnumHemSweep
        Straight = 1
        Curved = 1
    End Enum

    Friend Enum EnumHemlineTreatment
        None = 0
        Standard = 0
    End Enum

    Friend Enum EnumInsetPleats
        SidePanel = 1
    End Enum

    Friend Enum EnumKimonoSleeveStyle
        Rounded = 1
    End Enum

    Friend Enum EnumLPocket
        None = 0
    End Enum

    Friend Enum EnumLapelShape
        Straight = 1
    End Enum

    Friend Enum EnumLapelStyle
        Traditional = 1
    End Enum

    Friend Enum EnumLegOpening
        None = 0
    End Enum

    Friend Enum EnumLining
        FacingsOnly = 1
    End Enum

    Friend Enum EnumLowerClosure
        BackZipper = 4
    End Enum

    Friend Enum EnumLowerStyle
        Classic = 1
    End Enum

    Friend Enum EnumLowerWaistline
        Waistband = 1
    End Enum

    Friend Enum EnumLowerYoke
        Straight = 1
    End Enum

    Friend Enum EnumMidriffStyle
        Straight = 1
    End Enum

    Friend Enum EnumNeckPieceType
        Regular = 0
    End Enum

    Friend Enum EnumNeckline
        Jewel = 1
    End Enum

    Friend Enum EnumNotchShape
        Straight = 1
    End Enum

    Friend Enum EnumNumberOfGores
        SixGore = 1
    End Enum

    Friend Enum EnumNumberOfTiers
        ThreeTiers = 1
    End Enum

    Friend Enum EnumPantDarts
        Fitted = 0
    End Enum

    Friend Enum EnumPantLeg
        Slim = 1
    End Enum

    Friend Enum EnumPantPieceType
        Regular = 0
    End Enum

    Friend Enum EnumPeplumStyle
        Straight = 1
    End Enum

    Friend Enum EnumPocket
        None = 0
    End Enum

    Friend Enum EnumShawlType
        Standard = 1
    End Enum

    ' The sheath length buttons' Tags: 1 Short, 3 Knee.
    Friend Enum EnumSheathLength
        ''' <summary>
        ''' No member is 0 or 2, so a default 0 or any other number matches neither length.
        ''' </summary>
        Knee = 3
        [Short] = 1
    End Enum

    Friend Enum EnumSkirtFlounce
        Circular = 1
    End Enum

    ''' <summary>
    ''' Straight and Multiple are both 1, and Point alone holds 2.
    ''' </summary>
    Friend Enum EnumSkirtWrapShape
        Straight = 1
        Multiple = 1
        Point = 2
    End Enum

    Friend Enum EnumSleeveCuff
        None = 0
    End Enum

    Friend Enum EnumSleevePlacket
        None = 0
    End Enum

    Friend Enum EnumSleeveSeam
        Tapered = 1
    End Enum

    Friend Enum EnumSleeveStyle
        None = 0
        SetIn = 2
    End Enum

    Friend Enum EnumStyleline
        VNeckLine = 0
    End Enum

    Friend Enum EnumTrainHemline
        Straight = 1
    End Enum

    Friend Enum EnumTrainStyle
        None = 0
    End Enum

    Friend Enum EnumUpperClosure
        None = 0
        SingleBreasted = 1
    End Enum

    Friend Enum EnumUpperLength
        WaistLength = 1
        NoWaist = 0
    End Enum

    Friend Enum EnumUpperStyle
        Classic = 1
    End Enum

    Friend Enum EnumUpperYoke
        None = 0
    End Enum

    ''' <summary>
    ''' Fitted and FirmWaistFit are both 1, and there is no 0, so an unset variable matches neither.
    ''' </summary>
    Friend Enum EnumWaistFit
        Fitted = 1
        FirmWaistFit = 1
    End Enum

    Friend Enum EnumYokeSeam
        Armhole = 1
    End Enum

    Friend Enum EnumYokeStyle
        Straight = 1
    End Enum

    Friend Enum FBodyEnum
        Front = 0
    End Enum

    Friend Enum FDartType
        TwoDarts = 0
    End Enum

    Friend Enum FNecklines
        VNeck = 0
        VNeckBand = 1
    End Enum

    Friend Enum Fit
        Standard = 0
        THigh = 1
        Fitted = 2
        Semi = 3
    End Enum

    Friend Enum FrontDarts
        None = 0
    End Enum

    Friend Enum FrontDartsKnits
        twoDarts = 0
    End Enum

    Friend Enum FrontDartsWovens
        twoDarts = 0
        oneDart = 1
        BellShape = 2
    End Enum

    Friend Enum FrontPieceConstant
        UCFrontNum = 0
    End Enum

    Friend Enum GType
        Dress = 0
        Bodysuit = 1
        DanceArtistic = 2
    End Enum

    Friend Enum GarmentBodies
        LeftBody = 0
        RightBody = 1
    End Enum

    Friend Enum GarmentCategory
        DressesDesigns = 0
        Jacket = 1
    End Enum

    Friend Enum GarmentCode
        DressCoatorRobe = 0
    End Enum

    ''' <summary>
    ''' Numbered 0 to 15 in declaration order, independent of eGarmentType, where Dress is 3 rather
    ''' than 0. A GarmentType value and an eGarmentType value for the same garment therefore compare
    ''' unequal.
    ''' </summary>
    Friend Enum GarmentType
        Dress = 0
        Jumpsuit = 1
        Pants = 2
        Skirt = 3
        Chemise = 4
        Slip = 5
        onePieceKnifeFrontBackSkirt = 6
        onePieceKnifePleatedSkirt = 7
        AboveKneesDress = 8
        LongDress = 9
        SkirtwithYokes = 10
        SkirtwithYokesPlusFrontBack = 11
        RaisedWaistDress = 12
        DroppedWaistDress = 13
        EmpireDress = 14
        SheathDress = 15
    End Enum

    ''' <summary>
    ''' Numbered 0 to 17 in order. Skirt is 4 here but 8 in eGarmentTypes and eGarmentType, so these
    ''' numbers do not cross-compare.
    ''' </summary>
    Friend Enum GarmentTypes
        Bodice = 0
        Jacket = 1
        JacketDress = 2
        Sheath = 3
        Skirt = 4
        Lingerie = 5
        Jumpsuit = 6
        TSHIRT = 7
        BLOUSE = 8
        DRESS = 9
        DRESS_SAFARI = 10
        BIBSKIRT = 11
        DRESS_QUILTED = 12
        Top = 13
        Separate = 14
        Coat = 15
        gtDressSheath = 16
        iSuitSkirt = 17
    End Enum

    Friend Enum HEMSWP
        HEM_CLASSIC = 0
        HEM_DOWNOUT = 1
        HEM_TAPERED = 2
    End Enum

    Friend Enum HLineShapes
        iTrapezoid = 0
    End Enum

    Friend Enum HemShapes
        clsSkirtFishTail = 0
    End Enum

    Friend Enum HemlineStyles
        Hemlined = 0
    End Enum

    Friend Enum InterfaceStyleType
        onedge = 0
    End Enum

    Friend Enum LYOKE
        YOKE_STRAIGHT = 0
        YOKE_GATHERED = 1
        YOKE_GORED = 2
        YOKE_PLEATED = 3
        YOKE_HANDKERCHIEF = 4
        YOKE_SIDEDRAPE = 5
        YOKE_CIRCLE = 6
    End Enum

    ''' <summary>
    ''' UFront and UBack take the ly constants, so they equal the members built on the same
    ''' constants in StyleLayers, LayerConstant, ePieces and MarkingLayers; for example,
    ''' Layer.UFront equals ePieces.Front.
    ''' </summary>
    Friend Enum Layer
        UFront = lyUFront
        UBack = lyUBack
    End Enum

    ''' <summary>
    ''' Mixes two numberings: the col members are literals 0 to 4, while the pattern-layer members
    ''' follow the ly constants. Back here is lyLBack, the same number as eGarmentPieces.Skirt_Back,
    ''' eLayers.eBackMarkings and BodiceMarkingLayers.lBack.
    ''' </summary>
    Friend Enum LayerConstant
        colFacingFrontNum = 0
        colFacingRightFrontNum = 1
        colSideSeamInsetNum = 2
        colUSFrontNum = 3
        colUCHalfFrontNum = 4
        ' The pattern layers the under skirts draw on (modLayerConstants).
        Waistband = lyWaistband
        LFront = lyLFront
        Back = lyLBack
        LSFront = lyLSFront
        UFront = lyUFront
        USFront = lyUSFront
        USBack = lyUSBack
        UBack = lyUBack
    End Enum

    Friend Enum LayerGroup
        Darts = 0
    End Enum

    Friend Enum LayerIndex
        Front = 0
        Back = 1
        LeftSideFront = 2
        LeftSideBack = 3
        LeftCenterFront = 4
        RightCenterBack = 5
    End Enum

    ''' <summary>
    ''' PATTERN is lyLFront, so it equals LayerConstant.LFront, SeamCode.FRONT and SBFRONT,
    ''' PieceNameText.SFRONT, eGarmentPieces.Skirt_Front and BodiceMarkingLayers.lFront.
    ''' </summary>
    Friend Enum LayerNum
        PATTERN = lyLFront
    End Enum

    Friend Enum LengthConstants
        btsKneeLength = 0
        btsCalfLength = 1
        btsFullLength = 2
    End Enum

    Friend Enum LengthStyle
        Mini = 0
        Waistline = 1
    End Enum

    Friend Enum Lengths
        Belt = 0
    End Enum

    Friend Enum ModEntities
        kLine = 0
        kArc = 1
        kCircle = 2
        kSymbol = 3
    End Enum

    Friend Enum NECKLINE
        BateauDeep = 0
        Sweetheart = 1
        Decollete = 2
        BateauSweep = 3
    End Enum

    ' The front necklines named here are none of this program's FNeckline options (1 and up), so
    ' below zero.
    Friend Enum NecklineConstants
        btsFlowerShape = -1
        btsButtons = -2
        btsLacing = -3
        bNeckstraight = 3
        straightNeck = 4
        Crossover = -5
        Bodice_with_Buttons = -6
    End Enum

    Friend Enum NecklineH
        Cowl = 0
        SingleShoulder = 1
    End Enum

    Friend Enum OrientationType
        LeftOrientation = 0
        BackStyle = 1
    End Enum

    Friend Enum PanelConstant
        VNeck = 0
    End Enum

    Friend Enum PieceCode
        LeftFront1 = 0
        LeftBack1 = 1
        LeftSideFront2 = 2
        LeftSideBack2 = 3
        LeftSpFront2 = 4
        RightSpBack2 = 5
    End Enum

    Friend Enum PieceNameText
        SFRONT = lyLFront
        WaistTab = lyYFront
        SBACK = lyLBack
        BSidLHip = lyLSBack
        FFACING = lyFacingFront
    End Enum

    Friend Enum RowString
        FULL = 0
        LOOP_CLOSURE = 1
        BUTTON_CLOSURE = 2
        FROG_CLOSURE = 3
    End Enum

    ''' <summary>
    ''' SBFRONT and FRONT both take lyLFront, so they are the same value. BSidLHip and FFACING equal
    ''' the same-named PieceNameText members because both use lyLSBack and lyFacingFront.
    ''' </summary>
    Friend Enum SeamCode
        YFront = lyYFront
        SBFRONT = lyLFront
        FSidWHip = lyLCFront
        FSidLHip = lyLSFront
        BBACK = lyLBack
        BSidLHip = lyLSBack
        FRONT = lyLFront
        FFACING = lyFacingFront
    End Enum

    Friend Enum Shape
        Straight = 0
        Contour = 1
        Lines = 2
        Contrasting = 3
        Raw = 4
        Pleat = 5
        Ruffled = 6
        PleatsGodets = 7
        Arched = 8
        FishTail = 9
        Bodice = 10
    End Enum

    Friend Enum ShapeConstruction
        Smooth = 0
        ShearHips = 1
        SmoothHipCrv = 2
    End Enum

    Friend Enum SleeveStyle
        Juliet = 0
        Concealed = 1
        FrenchHanging = 2
        ShelfSleeve = 3
        Treby = 4
        Damaris = 5
    End Enum

    Friend Enum SleeveType
        KimonoSleeve = 0
        Kimono = 1
        Peasant = 2
        Shrug = 3
        Raglan = 4
        FullOffSholuder = 5
    End Enum

    ''' <summary>
    ''' Values 1 to 8 are declared out of order: Front 1, Back 2, FrontCenter 3, BackCenter 4,
    ''' FrontSubSide 5, BackSubSide 6, FrontSide 7 and BackSide 8. There is no 0, so an unset Sloper
    ''' matches no piece.
    ''' </summary>
    Friend Enum Sloper
        Front = 1
        Back = 2
        FrontSide = 7
        BackSide = 8
        FrontCenter = 3
        BackCenter = 4
        FrontSubSide = 5
        BackSubSide = 6
    End Enum

    Friend Enum StretchMeasType
        Body = 0
    End Enum

    Friend Enum StyleLayers
        UFront = lyUFront
        UBack = lyUBack
        USFront = lyUSFront
        USBack = lyUSBack
    End Enum

    ''' <summary>
    ''' iTrain and [On] are both 1. The brackets let the keyword On serve as a member name, as with
    ''' [Single], [Short], [Long], [Double] and [Or] elsewhere.
    ''' </summary>
    Friend Enum TrainStyles
        iTrain = 1
        [On] = 1
    End Enum

    ' Product lines of other programs, compared with giGarmentType: no garment of this program is one of them, so
    ' their values are none of its garment numbers (modGlobals.Garment).
    Friend Enum Types
        Plus = -1
        Girls = -2
        FenmeRaProto = -3
        ValravioPF64 = -4
        PlumpBums = -5
        Welvario = -6
        WelvarioProto = -7
    End Enum

    Friend Enum ULength
        Full = 0
    End Enum

    Friend Enum UPantsLength
        FullLength = 0
        ThreeQtrLength = 1
        Capri = 2
    End Enum

    Friend Enum USkirtLength
        Floor = 0
        Knee = 1
        Calf = 2
    End Enum

    Friend Enum UWaistStyle
        dart = 0
        Fold = 1
        Pleats = 2
    End Enum

    Friend Enum WFIT
        WFT_FITTED = 0
        WFT_UNFITTED = 1
    End Enum

    ''' <summary>
    ''' Numbered like Fit from 0 to 3, so Waist.Fitted and Fit.Fitted are both 2 and Waist.Semi and
    ''' Fit.Semi are both 3. Only the 0 and 1 names differ.
    ''' </summary>
    Friend Enum Waist
        TightAndFit = 0
        Loose = 1
        Fitted = 2
        Semi = 3
    End Enum

    Friend Enum WaistFit
        Straight = 3
        Flared = 4
        NaturalWaist = 5
        Contour = 6
        ExtraFullWaist = 7
    End Enum

    Friend Enum WaistFitOption
        Fitted = 0
    End Enum

    Friend Enum WaistFitType
        Tailored = 0
        Fitted = 1
    End Enum

    Friend Enum WaistStyle
        elasticCasing = 0
    End Enum

    Friend Enum WaistStyleType
        Fitted = 0
    End Enum

    Friend Enum WaistStyles
        Casingband = 0
        CasingbandwithDrawstring = 1
        PlacketClosurewithTuckedFacing = 2
        Elasticinwaist = 3
        BasicFBrief = 4
        BasicFLBrief = 5
        FlyFrontWBelt = 6
        FrontInverseDartsWBelt = 7
        StraightWaistband = 8
    End Enum

    Friend Enum Waistlines
        ElasticWaist = 0
    End Enum

    Friend Enum YokeStyleOption
        ReverseRounded = 0
        YokeFollowsArmscye = 1
    End Enum

    Friend Enum eArmholeType
        Regular = 0
        Round = 1
        Fashion = 2
        Extreme = 3
    End Enum

    Friend Enum eBackDarts
        NoDarts = 0
        DartExtension = 1
    End Enum

    Friend Enum eBackPanel
        SideFold = 0
    End Enum

    Friend Enum eBackTorsoDarts
        None = 0
    End Enum

    Friend Enum eBodySide
        RightBodySide = 0
        LeftBodySide = 1
        Sleeve = 2
    End Enum

    Friend Enum eBodyType
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum eClosure
        NoClosure = 0
        CFLeft = 1
        CFRight = 2
        FrontZip = 3
        FrontZipInvisible = 4
        LeftDartsLeft = 5
        LeftDartsRight = 6
        DoubleBreasted = 2 ' the Double Breasted option's Tag
        WrapSkirt = 8
        WrapSkirtPointCF = 9
        VDarts = 10
        BackZip = 11
        ' The front closure a one-piece bodice may have and a peplum may not: the Side Zipper option (Tag 5),
        ' which the front closure drafts draw as no opening (Case 0, 5, 14); no option or draft is a frog.
        Frog = 5
        ''' <summary>
        ''' SingleBreasted is 1 like CFLeft, so a stored 1 matches both names. No member holds 7, 12
        ''' or 13.
        ''' </summary>
        SingleBreasted = 1
        Asymmetrically = 14
        AsymmetricTie = 15
        SingleSide = 16
        DoubleSide = 17
    End Enum

    ' The collar Tags ChangeCollarBand/Width's siblings (004, 007) give: the hoods 16, 17 and 41 (Sport Hood here), sailors 19, 20.
    Friend Enum eCollar
        eJewel = 16
        eMandarin = 17
        eBand = 41
        eConvertible = 19
        eV = 20
    End Enum

    ' giComponentFlag values: the garment itself is 1 (ENUM_COMPONENT_FLAG.STYLE); no screen here
    ' drafts linings or fleece.
    Friend Enum eComponentFlag
        BackYoke = 0
        FullLining = 11
        Lining = 12
        Fleece = 13
        Fabric = 1
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum eDart
        None = 0
        CurveBust = 1
        BustFitted = 2
        CurveBustDifference = 3
        CurveBustInterlocking = 4
        ShoulderNeck = 5
        ''' <summary>
        ''' Shoulder shares 4 with CurveBustInterlocking, and CurveArmholeShoulder shares 7 with
        ''' ShoulderNeckWaist, so each of those stored values matches two names. CurveNeckShoulder2
        ''' alone holds 6, and 10 and 11 have no member.
        ''' </summary>
        Shoulder = 4
        ShoulderNeckWaist = 7
        CB = 8
        CurveNeck = 9
        CurveNeckShoulder2 = 6
        CurveArmholeShoulder = 7
        CenterSide = 12
        SeventhDartHalter = 13
    End Enum

    Friend Enum eDartType
        [Single] = 0
        [Double] = 1
    End Enum

    Friend Enum eDarting
        dRegular = 0
    End Enum

    Friend Enum eDarts
        Left = 0
        DrapeBothSides = 1
        DrapeRight = 2
        DrapeLeft = 3
        BothSides = 4
    End Enum

    Friend Enum eDress
        Classic = 1
        DressSlit = 21
        ColumnGored = 22
        ColumnFlare = 23
        BodiceFlare = 24
        GodetAccent = 25
    End Enum

    Friend Enum eFNeckline
        NotchedLapel = 0
        ShawlLapel = 1
    End Enum

    Friend Enum eFitStyle
        eFitted = 0
        eSemiFitted = 1
        eUnFitted = 2
    End Enum

    Friend Enum eFrontDarts
        NoDarts = 0
        DartExtension = 1
        SingleDart = 2
        SingleDartDoubleKnife = 3
        ArmholeV = 4
    End Enum

    Friend Enum eFrontTorsoDarts
        None = 0
    End Enum

    ' iLength as GetDrawingLength gives it: 3 long, 2 knee (005's GetHemlineTreatment).
    Friend Enum eGarmentLengths
        eLong = 3
        eKnee = 2
    End Enum

    Friend Enum eGarmentPieces
        Skirt_Back = lyLBack
        Skirt_Front = lyLFront
    End Enum

    ' giGarmentType values (modGlobals.Garment); the types this program has no screen for never
    ' match.
    Friend Enum eGarmentType
        Maternity = 20
        TopMaternity = 21
        Trouser = 22
        Shorts = 23
        PrincessSeam = 24
        ''' <summary>
        ''' Dress, Jumpsuit, Pants and Skirt reuse 3, 5, 6 and 8, the numbers eGarmentTypes,
        ''' eGarments and enumGarmentType give the same garments. The other members start at 20, and
        ''' 25, 26, 27 and 33 have no member.
        ''' </summary>
        Dress = 3
        Jumpsuit = 5
        Pants = 6
        Romper = 28
        Cardigan = 29
        Coveralls = 30
        Lehenga = 31
        Petticoat = 32
        Skirt = 8
        UnitedFrontBack = 34
        SlantSeam = 35
        Cowl = 36
        DressJumper = 37
        Vest = 38
        Tunic = 39
    End Enum

    ''' <summary>
    ''' No member is 0 or 2. CombinationsComponents is 9, one past Skirt.
    ''' </summary>
    Friend Enum eGarmentTypes
        CombinationsComponents = 9
        Sloper = 1
        Skirt = 8
        Pants = 6
        Dress = 3
        Jacket = 4
        Sheath = 7
        Jumpsuit = 5
    End Enum

    ' Compared with giGarmentType, so numbered as modConstants' gtJumpsuit and gtDress.
    Friend Enum eGarments
        gtJSuit = 5
        gtDress = 3
    End Enum

    Friend Enum eHem
        eNoHem = 0
        eSewingHem = 1
    End Enum

    ' The hem shape buttons' Tags as 005's GetHemShapeDrawing numbers the same symbols: 1 Straight, 2 Shirt Tail,
    ' 3 V-Front, 4 and 5 the side vees, 6 Rounded, 8 Fish Tail, 9 High/Low, 10 V Front/Back; the dress screen's
    ' Pedestal Base takes the arrays' free slot 0; the shapes this program has no button for are past them.
    Friend Enum eHemShape
        Angled = 24
        Fish = 8
        Fishtail = 2
        VFront = 3
        VFrontSmooth = 10
        VSide = 4
        VSideBck = 5
        VHemRND = 6
        EHL = 9
        RoundedPoint = 6
        Straight = 1
        SplitAndDouble = 11
        Tapered = 12
        Scarf = 13
        Bell = 14
        SplitAndDoubleExtended = 15
        Scallop = 16
        PedestalBase = 0
        Abbreviated = 18
        Flared = 19
        Train = 20
        Gamine = 21
        Mermaid = 22
        Pegged = 23
    End Enum

    ' The hem sweep buttons' Tags (1 Straight, 2 Flared, 3 Tapered); no button is a bell sweep.
    Friend Enum eHemSweep
        Straight = 1
        Flared = 2
        Tapered = 3
        Bell = -1
    End Enum

    ' The hemline treatment buttons' Tags: 0 None, 1 Ruffle, 6 Godets; the others are none of them.
    Friend Enum eHemTreatment
        None = 0
        Ruffle = 1
        Godet = 6
        Bubble = 23
        Folds = 24
        HemBand = 25
        Rouleau = 26
        Shirring = 27
        Tuck = 28
        Gathered = 29
        Tier = 30
    End Enum

    ' The hem sweep Tags 1 Straight, 2 Flared, 3 Tapered (005's GetHemlineTreatment).
    Friend Enum eHemlineSweep
        eStraight = 1
        eFlared = 2
        eTapered = 3
    End Enum

    ' The tops' hem treatment Tags as 005's GetHemlineTreatment numbers the same symbols.
    Friend Enum eHemlineTreatment
        eFlounce = 2
        ''' <summary>
        ''' eRuffle and eGodet equal eHemTreatment.Ruffle and Godet (1 and 6), so names from either
        ''' enum match the same stored Tag.
        ''' </summary>
        eRuffle = 1
        eGraduated = 3
        eGodet = 6
        eHandkerchief = 7
        ePleats = 9
        ePoints = 5
        eRibbing = 8
        eScallops = 4
    End Enum

    Friend Enum eLYoke
        Gored = 0
    End Enum

    Friend Enum eLayerTypes
        Back = 0
        Front = 1
    End Enum

    Friend Enum eLayers
        eBackMarkings = lyLBack
    End Enum

    Friend Enum eLength
        Knee = 0
        BelowKnee = 1
        Mini = 2
        Floor = 5
    End Enum

    Friend Enum eModule
        Base = 0
        BaseRules = 1
        Tags = 2
        MTF = 3
        Nests = 4
        Layouts = 5
    End Enum

    Friend Enum eMultibasePieces
        Front_Back = 0
    End Enum

    ' The neckline Tags CollectionsChangeFront/BackNeckDepth and CollectionsChangeCollarWidth give the same cases:
    ' 1 (Jewel) keeps the default depths, 33 (Crew) the collar width 1, 5/6/35 their neck shape.
    Friend Enum eNeckline
        ''' <summary>
        ''' The e-prefixed and plain names overlap: eJewel and VNeck are 22, eSquare and Boat 17, eU
        ''' and Scooped 24, and eKeyhole and SquareLow 25. Each of those numbers matches two names.
        ''' </summary>
        eFlowerNB = 33
        eRound = 6
        eScoop = 5
        eCowl = 35
        eU = 24
        eKeyhole = 25
        eStraight = 1
        eV = 30
        eDeepV = 32
        eJewel = 22
        eBateau = 11
        eBoatNeck = 12
        eHalterNeck = 7
        eBowTie = 4
        eOffShoulder = 10
        eSquare = 17
        eSweetheart = 16
        Boat = 17
        HighNeck = 18
        OffShoulder = 19
        TurtleNeck = 20
        VNeckDeep = 21
        VNeck = 22
        DipVNeck = 23
        Scooped = 24
        SquareLow = 25
        SquarePrincess = 26
        Illusion = 27
        SweetHeart = 28
        Point = 29
    End Enum

    Friend Enum eNecklineStyle
        HandkerchiefNeck = 0
        PointedNeck = 1
    End Enum

    Friend Enum ePieceType
        Front = 0
        Back = 1
        FacingFront = 13
        FacingBack = 15
    End Enum

    ''' <summary>
    ''' Each member is an ly constant, so ePieces.Front equals Layer.UFront and
    ''' MarkingLayers.cLayerUFront. ePieces.Sleeve equals MarkingLayers.cLayerUSleeve because both
    ''' are lySleeve.
    ''' </summary>
    Friend Enum ePieces
        Front = lyUFront
        Back = lyUBack
        Sleeve = lySleeve
        FacingFront = lyFacingFront
        LiningFront = lyUSFront
        YokeBack = lyYBack
    End Enum

    Friend Enum eSeams
        DolmanSleeve = 0
    End Enum

    ' The sleeve Tags 004's and 007's ChangeSleeveLength/ChangeSleeveHemCircumference give (37 Short Flange).
    Friend Enum eSleeve
        eShort = 37
        eStraightCut = 1
        eCurved = 2
        eRaglan = 9
        eLeveledRaglan = 14
        ePlainRaglan = 18
        eFullRslvframe = 30
        eRufflle = 31
        eFlounce = 35
    End Enum

    Friend Enum eSleeveCuff
        None = 0
    End Enum

    Friend Enum eSleeveStyle
        Casey = 0
    End Enum

    Friend Enum eStyleFit
        Gathers = 0
    End Enum

    Friend Enum eStyleKimono
        Twocolumn = 0
    End Enum

    Friend Enum eStyleline
        Bodice1 = 0
        Yoke2 = 1
    End Enum

    ' Stl, BriteLorA, LTprD: the hem sweep Tags 1 Straight, 2 Flared, 3 Tapered (005's GetHemShapeDrawing).
    Friend Enum eSweep
        Stl = 1
        BriteLorA = 2
        LTprD = 3
        ''' <summary>
        ''' FrontHigh shares 3 with LTprD, so a stored 3 matches both. BOTH and BackHigh take 4 and
        ''' 5.
        ''' </summary>
        FrontHigh = 3
        BOTH = 4
        BackHigh = 5
    End Enum

    Friend Enum eToolConstants
        NoTool = 0
    End Enum

    Friend Enum eTrain
        None = 0
        Wrap = 1
    End Enum

    ' The front closure Tags: 1 Single, 2 Double Breasted, 3 Zipper, 7 Hidden, 8 Button Placket.
    Friend Enum eUClosure
        [Single] = 1
        ''' <summary>
        ''' Dbl (2) equals eClosure.DoubleBreasted and enumClosure.LapWrap, and Zip (3) equals
        ''' eClosure.FrontZip and enumClosure.Zipper, so those names cross-compare.
        ''' </summary>
        Dbl = 2
        Zip = 3
        Hid = 7
        BP = 8
    End Enum

    Friend Enum eULength
        eTrouserLength = 0
        ePantyhoseLength = 1
        eKneeLength = 2
        eTopLength = 3
    End Enum

    ''' <summary>
    ''' eInches and Inches are both 0, and eCentimeters and Centimeters both 1. This is the same
    ''' numbering as enuUnits and modEnumerators.eUnits (Imperial 0, Metric 1).
    ''' </summary>
    Friend Enum eUnits
        eInches = 0
        eCentimeters = 1
        Inches = 0
        Centimeters = 1
    End Enum

    ' The bodice length buttons' Tags: 1 Waist Length, 2 Midriff Waist, 3 Empire Waist, 4 Drop Waist.
    Friend Enum eUpperLength
        [Long] = 1
        Handkerchief = 2
        Bolero = 3
        Brief = 4
    End Enum

    ''' <summary>
    ''' Fitted is 1 here but 2 in Fit and Waist, so an eWaistFit value and a Fit value with the same
    ''' name compare unequal.
    ''' </summary>
    Friend Enum eWaistFit
        Normal = 0
        Fitted = 1
        SemiFitted = 2
    End Enum

    Friend Enum eWaistline
        Waistband = 0
        SelfBelt = 1
        WidthSelection = 2
    End Enum

    Friend Enum eWrapShape
        Gathered = 0
        Straight = 1
    End Enum

    Friend Enum eYoke
        eCurved = 0
        FullYokeNoDarts = 1
        UnderbustYoke = 2
    End Enum

    Friend Enum eYokeSeam
        Neckline = 0
    End Enum

    ''' <summary>
    ''' Literal layer numbers rather than ly constants. The U_ members fill 100 to 107 and the L_
    ''' members 108 to 115, with the yoke pieces at 131 to 134, the facings at 129, 139, 177 and
    ''' 178, and PRINT_RECTANGLE at 214. Members are declared out of numeric order.
    ''' </summary>
    Friend Enum eaLayers
        PRINT_RECTANGLE = 214
        U_FRONT = 100
        L_FRONT = 108
        U_BACK = 104
        L_BACK = 112
        FACING_FRONT = 129
        U_FRONT_SIDE = 102
        FACING_SIDE_FRONT = 177
        L_FRONT_SIDE = 109
        U_BACK_SIDE = 105
        L_BACK_SIDE = 113
        U_FRONT_CENTER = 101
        L_FRONT_CENTER = 111
        U_BACK_CENTER = 107
        L_BACK_CENTER = 115
        L_FRONT_SUBSIDE = 110
        U_FRONT_SUBSIDE = 103
        L_BACK_SUBSIDE = 114
        U_BACK_SUBSIDE = 106
        U_YOKE_FRONT = 131
        U_YOKE_BACK = 132
        U_YOKE_FSIDE = 133
        U_YOKE_BSIDE = 134
        FACING_BACK = 139
        FACING_SIDE_BACK = 178
    End Enum

    Friend Enum enuArmholeTypes
        Square = 0
        Slanted = 1
    End Enum

    Friend Enum enuBDarts
        NoDarts = 0
    End Enum

    Friend Enum enuGarments
        Skirt = 0
        Pants = 1
    End Enum

    Friend Enum enuHemStyle
        SewnEdge = 0
        Facing = 1
    End Enum

    Friend Enum enuUnits
        Inches = 0
        Centimeters = 1
    End Enum

    ' Compared with udtStyle.UClosure: the closure buttons' Tags (Front Zipper 3; Double Breasted and Wrap Front 2).
    Friend Enum enumClosure
        Zipper = 3
        LapWrap = 2
    End Enum

    ' The front neckline buttons' Tags (optFNeck1-30, 33-35) that FNeckBtns is indexed by: a name with its own caption
    ' takes its Tag (Jewel 1, Scoop 2, Straight Vee 3, Boat 4, Sweetheart 5, Square 6, Funnel 7, Keyhole 10, Cowl 20,
    ' Crew Neck 33), one without takes the nearest shape's (Plunge the Vee Boat that modNecklineNavigation calls Plunge).
    Friend Enum enumFNecklineStyle
        Sweetheart_Shape2 = 5
        Celas_Shape2 = 16
        Plunge_Shape2 = 17
        ''' <summary>
        ''' Seven names resolve to 10: every Keyhole_Caress and Keyhole_Jewel shape plus
        ''' Slit_Neck_Dress, so a stored 10 matches all of them. Two names each share 1, 5, 15, 25
        ''' and 30.
        ''' </summary>
        Keyhole_Caress_Shape3 = 10
        Keyhole_Jewel_Shape3 = 10
        Slit_Neck_Dress = 10
        Scoop_Neck = 2
        Celas_Shape1 = 19
        Sloped_Turtleneck = 15
        Sweetheart_Shape1 = 5
        Derby_Straight_High = 22
        Derby_Slope_Uneven = 26
        Round_Neck_Gathered = 25
        Round_Neck = 1
        Asymmetric_Neck = 30
        Turtleneck = 15
        Keyhole_Caress_Shape2 = 10
        Keyhole_Jewel_Shape2 = 10
        Mandarin_Neck = 14
        Funnel_Neck = 7
        Wrap_Neck = 13
        Cowl_Neck = 20
        Halter_Neck = 9
        Off_Shoulder = 23
        One_Shoulder = 30
        Keyhole_Caress_Shape4 = 10
        Keyhole_Jewel_Shape4 = 10
        Oval_Neck_Gathered = 25
        Crew_Neck = 33
        Jewel = 1
        Bateau = 4
        V_Neck = 3
        Square_Neck = 6
    End Enum

    Friend Enum enumFrontDartStyle
        Side_Release_Tucks = 0
    End Enum

    ' giGarmentType values (modGlobals.Garment; modEnableGarmentTypes' Case 3 'Dress, Case 6, 8 'Skirts): no cloak screen here.
    Friend Enum enumGarmentType
        GARMENT_CLOAK = 0
        GARMENT_DRESS = 3
        GARMENT_SKIRT = 8
    End Enum

    Friend Enum enumHemlineSweep
        Straight = 1
    End Enum

    ' The front dart buttons' Tags (optFDarts0-17): No Darts 0, French 2, Waist 3; the dart styles these screens have
    ' no button for are past them.
    Friend Enum enumHiddenFDarts
        NONE = 0
        Tucks_Darts = 18
        Tucks_France = 2
        Gathers_Tucks_Darts = 19
        Gathers = 20
        Empire_Dart = 21
        Waist_Dart = 3
        Waist_France = 22
        Raglan_Dart = 23
        Center_Release_Tucks = 24
        Side_Release_Tucks = 25
        Pleats = 26
        Clock_Dart = 27
        Twist_Clock_Dart = 28
        Velvet_Waist_Dart = 29
        Cluster_Dart = 30
        Modified_Darts = 31
    End Enum

    Friend Enum enumLength
        Cropped = 0
        Semi = 1
        Midriff = 2
    End Enum

    Friend Enum lay
        UnderBack = 0
        UnderCBack = 1
        UnderSBack = 2
        Block1 = 3
        Block2 = 4
        Block3 = 5
        Block4 = 6
        Block5 = 7
        Block6 = 8
        Block7 = 9
        Block8 = 10
    End Enum

    ''' <summary>
    ''' gDRESS is 1 here, while eGarmentType.Dress and enumGarmentType.GARMENT_DRESS are 3, so a
    ''' uGarmentType value and an eGarmentType value for a dress compare unequal.
    ''' </summary>
    Friend Enum uGarmentType
        gSWIMMER_OR_SKIRT = 0
        gDRESS = 1
        gPANTS = 2
        gSHORTS = 3
    End Enum

    ''' <summary>
    ''' Numbered 0 to 30 without gaps, so each value names exactly one member. RowString is a
    ''' separate type whose 1 (LOOP_CLOSURE) equals ROUND here only as a number.
    ''' </summary>
    Friend Enum uRowString
        NONE = 0
        ROUND = 1
        JEWEL = 2
        ROUND_SHELF = 3
        BOAT = 4
        SCOOP = 5
        VEE = 6
        HALTER_STRAP = 7
        BRASSIERE = 8
        SWEETHEART = 9
        WEDGE = 10
        STRAIGHT_ACROSS = 11
        STRAIGHT_ACROSS_NARROW = 12
        SQUARE_NECKLINE = 13
        SQUARE_NECKLINE_NARROW = 14
        SPECIAL_FRONT_NECKLINE = 15
        JEWEL_2 = 16
        JEWEL_TILTED = 17
        CROSSOVER = 18
        NECK_FACING = 19
        RIBBON = 20
        NECK_TIE = 21
        DRAWSTRING = 22
        MOCK_TURTLE = 23
        MANDARIN = 24
        MINSK_COSSACK = 25
        CROSSOVER_DEEP = 26
        CROSSOVER_MOCK = 27
        HIGH_WAIST = 28
        NATURAL_WAIST = 29
        ELASTIC_WAIST = 30
    End Enum

    ''' <summary>
    ''' Front views take 0, 1, 2 and 6, and back views 3, 4, 5 and 7, so FWaist and BWaist come
    ''' after the skirt views rather than next to their side's other views.
    ''' </summary>
    Friend Enum udtPView
        FView = 0
        FInside = 1
        FSkirt = 2
        BView = 3
        BInside = 4
        BSkirt = 5
        FWaist = 6
        BWaist = 7
    End Enum

    ''' <summary>
    ''' cLayerUSleeve takes lySleeve, the layer ePieces.Sleeve also uses. cLayerUSFront and
    ''' cLayerUSBack equal StyleLayers.USFront and USBack.
    ''' </summary>
    Friend Enum MarkingLayers
        cLayerUFront = lyUFront
        cLayerUBack = lyUBack
        cLayerUSFront = lyUSFront
        cLayerUCollar = lyUCollar
        cLayerUSleeve = lySleeve
        cLayerYBack = lyYBack
        cLayerUSSFront = lyUSSFront
        cLayerUSBack = lyUSBack
    End Enum

End Module

''' <summary>
''' Enumerations the code names through CWLB.
''' </summary>
Friend NotInheritable Class CWLB
    ''' <summary>
    ''' Nested in a NotInheritable class, so code must qualify it as CWLB.eFrontNeckline, unlike the
    ''' module enums above, which VB also lets code name without the module prefix.
    ''' </summary>
    Friend Enum eFrontNeckline
        Vee = 0
    End Enum

End Class

''' <summary>
''' Enumerations the code names through Cad.
''' </summary>
Friend NotInheritable Class Cad
    ''' <summary>
    ''' Same name and value as modEnumerations.CadColors.Layer (0). Outside this class an
    ''' unqualified CadColors names the module's enum, and both give the same number.
    ''' </summary>
    Friend Enum CadColors
        Layer = 0
    End Enum

    Friend Enum CadLayers
        Pattern = -1
    End Enum

End Class

''' <summary>
''' Enumerations the code names through ClsStyle.
''' </summary>
Friend NotInheritable Class ClsStyle
    ' The hem sweep and sleeve length buttons' Tags (Flared 2, Short 1).
    Friend Enum HemSweep
        ''' <summary>
        ''' Flare is 2, equal to eHemSweep.Flared and eHemlineSweep.eFlared.
        ''' </summary>
        Flare = 2
    End Enum

    Friend Enum SleevesLen
        ShortSleeve = 1
    End Enum

    Friend Enum SleevesType
        Houppelande = 0
    End Enum

End Class

''' <summary>
''' Enumerations the code names through Enums.
''' </summary>
Module Enums
    ''' <summary>
    ''' Enums is a Module, not a class, so its enums can be named both as Enums.udtSleeveCuff and as
    ''' plain udtSleeveCuff.
    ''' </summary>
    Friend Enum udtSleeveCuff
        None = 0
    End Enum

    Friend Enum udtSleeveHemShape
        AShapedGodet = 0
    End Enum

    Friend Enum udtSleeveSeam
        Bell = 0
    End Enum

    ''' <summary>
    ''' Numbered 0 to 33 in declaration order without gaps.
    ''' </summary>
    Friend Enum udtSleeveStyle
        LongFeathered = 0
        LongPinTucked = 1
        ThreeQtrFeathered = 2
        ThreeQtrPinTuck = 3
        Flutter = 4
        ShortBasicFlared = 5
        ThreeQtrRaglan = 6
        Puff = 7
        Extended = 8
        ElbowHighASeam = 9
        ElbowLowASeam = 10
        Corset = 11
        ExtensionPiece = 12
        Cap = 13
        ShortBasicRounded = 14
        LongBasic = 15
        SideSeamPuff = 16
        ShortFeathered = 17
        ShortPinTucked = 18
        LongRounded = 19
        LongBottomBell = 20
        LongTopBell = 21
        LongFLSeam = 22
        Bishop = 23
        ShortRaglan = 24
        ShortGathered = 25
        Juliet = 26
        LegOMutton = 27
        Lantern = 28
        Tulip = 29
        CShapedPanel = 30
        GShapedPanel = 31
        Petal = 32
        Butterfly = 33
    End Enum

End Module

''' <summary>
''' Enumerations the code names through GarmentTemplate.
''' </summary>
Friend NotInheritable Class GarmentTemplate
    ''' <summary>
    ''' A separate type from the module's eGarmentType: Pants is 1 here but 6 there, and Skirt is 5
    ''' here but 8 there. Outside GarmentTemplate, an unqualified eGarmentType names the module's
    ''' enum.
    ''' </summary>
    Friend Enum eGarmentType
        Lehnga = 0
        Pants = 1
        Overalls = 2
        OverallsSkirt = 3
        Shorts = 4
        Skirt = 5
        Kameez = 6
    End Enum

End Class

''' <summary>
''' Enumerations the code names through UPantsStyles.
''' </summary>
Friend NotInheritable Class UPantsStyles
    ''' <summary>
    ''' Separate from the module's eLength, where 0 is Knee rather than Shorts. Only the
    ''' UPantsStyles prefix selects this one.
    ''' </summary>
    Friend Enum eLength
        Shorts = 0
        HipLevel = 1
        FT_FINOPEN = 2
        FT_BKOPEN = 3
    End Enum

End Class

''' <summary>
''' Enumerations the code names through modDrawMartiniWrap.
''' </summary>
Friend NotInheritable Class modDrawMartiniWrap
    ''' <summary>
    ''' Waist is 0, the same number as the module's ULength.Full, so the two compare equal as
    ''' numbers although they are different types.
    ''' </summary>
    Friend Enum ULength
        Waist = 0
    End Enum

End Class

''' <summary>
''' Enumerations the code names through modEnumerators.
''' </summary>
Friend NotInheritable Class modEnumerators
    Friend Enum eUnits
        Imperial = 0
        Metric = 1
    End Enum

End Class

''' <summary>
''' Plain Integer constants, each in its own module, so code can name them bare (cBArmscyePrincess)
''' or with the module prefix. cBArmscyePrincess is 1 and cBShoulderPrincess is 2.
''' </summary>
Module modBFrontDartFullness
    Friend Const cBArmscyePrincess As Integer = 1
    Friend Const cBShoulderPrincess As Integer = 2
End Module

Module modFDartShape
    Friend Const cDartCurve As Integer = 1
End Module

Module modFrontDarts
    Friend Const cShoulder As Integer = 1
End Module

Module modGarmentConstants
    Friend Const cActivewear As Integer = 1
    Friend Const cTankDress As Integer = 2
End Module

''' <summary>
''' Each pt constant repeats an ly constant under another name, so ptUFront equals ePieces.Front and
''' Layer.UFront, and changing an ly constant moves these too.
''' </summary>
Module modPatternPieces
    Friend Const ptUFront As Integer = lyUFront
    Friend Const ptUSFront As Integer = lyUSFront
    Friend Const ptUBack As Integer = lyUBack
    Friend Const ptUSBack As Integer = lyUSBack
    Friend Const ptUSSFront As Integer = lyUSSFront
    Friend Const ptUSSBack As Integer = lyUSSBack
    Friend Const ptUCFront As Integer = lyUCFront
    Friend Const ptUCBack As Integer = lyUCBack
End Module

Module modWaistFitConstants
    Friend Const cWaistCurve As Integer = 1
End Module
