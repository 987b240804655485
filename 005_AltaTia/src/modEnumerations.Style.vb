' The enumerations the drafting and navigation modules compare style codes with. Where the
' garment screens' option buttons carry a code (Tag) under a caption of the member's name, the
' member has that code; a None-like member is 0; members no option names are numbered past the
' known codes so they match no option.
Option Strict Off
Option Explicit On

Partial Module modEnumerations

    ' compared with giComponentFlag: 1 the garment, 4 its pockets, as UpdateStyle draws them
    Friend Enum pComponentFlag
        Pockets = 4
        Styles = 1
    End Enum

    ' no stored code compares with it
    Friend Enum LayerConstants
        BackLayer = 104
        FrontLayer = 100
        OverlineLayer = 120
        StrapsLayer = 143
        UnderlineLayer = 119
    End Enum

    ' compared with udtStyle.LWaist, codes from the Pants and Toddlers optWaist option tags: Full Elastic 3
    ' (cElasticCasing) and Drawstring 10 (cCasing) take the casing; Waistband 1 (cPants), Elastic Front 7
    ' (cPulledUp, the front's) and Elastic Back 4 (cFoldedOverElastic, the back's; both with the elastic
    ' waistband) a waist line; Contoured 6; Elastic Back 4 (cElasticBack) for the skort panel
    Friend Enum LWaistCode
        cButtonFlyCasing = 101
        cCasing = 10
        cContour = 6
        cElasticBack = 4
        cElasticCasing = 3
        cFoldedOverElastic = 4
        cPants = 1
        cPleated = 102
        cPulledUp = 7
        cTwastyPants = 103
    End Enum

    ' compared with udtStyle.SkirtWrapShape
    Friend Enum SkirtWrapShapeCode
        cCurved = 1
        cStraight = 2
    End Enum

    ' compared with udtStyle.LClosure, codes from the Pants optClosure option tags
    Friend Enum LClosureCode
        cFrontZipper = 9
        cSideButton = 15
    End Enum

    ' no stored code compares with it
    Friend Enum LineTypes
        cLTCenterLine = 1
        cLTDashed = 2
        cLTFold = 3
    End Enum

    ' compared with udtStyle.HemlineSweep
    Friend Enum Sweep
        Flare = 1
    End Enum

    ' compared with giGarmentType: GetLayer gives the Tops (Blouses, 2) and Jackets (4) pieces their layers
    Friend Enum enumGarmentHalf
        Blouses = 2
        Dresses = 3
        Jackets = 4
        Jeans = 4
        Outwear = 4
        Pants = 6
        Skirts = 8
        ToddlerPants = 8
    End Enum

    ' compared with udtStyle.HemShape, codes from the optHemShape option tags
    Friend Enum HemSliceAngle
        AtKneeLevel = 100
        LeftAndRight = 101
    End Enum

    ' compared with udtStyle.SkirtLenOption
    Friend Enum SkirtLen
        Floor = 5
        Knee = 2
        Maxi = 4
        Midi = 3
        Mini = 1
    End Enum

    ' compared with udtStyle.PantLenOption
    Friend Enum PantLen
        Ankle = 5
        Bermuda = 2
        Capri = 4
        Knee = 3
        Shorts = 1
    End Enum

    ' compared with udtStyleText.LStyle
    Friend Enum PantsLegStyle
        ContourInset = 1
        ContourSeam = 2
        InsetSeam = 3
        Straight = 4
        Tapered = 5
    End Enum

    ' no stored code compares with it
    Friend Enum PantsHemline
        CuffedNoInset = 1
        NoHem = 0
    End Enum

    ' no stored code compares with it
    Friend Enum HemlineTreatment
        CuffedNoInset = 1
        NoHem = 0
    End Enum

    ' compared with udtStyle.SleeveLenOption
    Friend Enum SleeveLen
        Elbow = 2
        [Short] = 1
        ThreeQtr = 3
        Wrist = 4
    End Enum

    ' compared with udtStyle.SleeveLenOption
    Friend Enum SleeveSeam
        ContouredSleeves = 4
        DoubleEnd = 5
        FoldBinding = 6
        Tapered = 1
    End Enum

    ' compared with udtStyle.SleeveStyle, codes from the optSleeve option tags
    Friend Enum SleeveStyleName
        DetachablePuff = 100
        DetachableStraight = 101
        RiderJacket = 102
        Shirtsleeve = 103
    End Enum

    ' compared with udtStyle.SheathLenOption
    Friend Enum SheathLen
        Floor = 6
        Knee = 3
        Maxi = 5
        Midi = 4
        Mini = 2
        [Short] = 1
    End Enum

    ' compared with udtStyle.ULength
    Friend Enum GarmentConstants
        BC_BUTTON = 100
        BC_BUTTONHOLE = 101
        BC_OPEN = 102
        BC_ZIPPER = 103
        HL_EXTENDED = 104
        LG_FLATSHAPED = 105
        LG_SQUARE = 106
        LG_TALL = 107
        LL_ROUNDED = 108
        LL_STRAIGHT = 109
        LT_BLOUSE = 110
        LT_CAPE = 111
        LT_JACKET = 112
        LT_ONEPIECEDRESS = 113
        LT_PONCHO = 114
        RT_3QUARTER = 115
        RT_DOUBLE = 116
        RT_FULL = 117
        RT_HALF = 118
        SN_ROUNDED = 119
        SN_SQUARE = 120
        SN_TRIANGLE = 121
        UC_BUTTONHOLE = 122
        UL_HIGHWAIST = 123
        UL_HIP = 124
        UL_KNEELENGTH = 125
        UL_RAISEDWAIST = 126
        UL_THIGH = 127
    End Enum

    ' no stored code compares with it
    Friend Enum GL
        BACK = 1
        FRONT = 2
        MARKINGS = 3
        YBACK = 4
    End Enum

    ' compared with udtGlobal.InterfaceStyle
    Friend Enum eInterfaceStyle
        Buttons = 1
    End Enum

    ' no stored code compares with it
    Friend Enum E_BODYSIDE
        BODYSIDEBOTH = 1
    End Enum

    ' compared with udtStyle.CollarStyle, codes from the optCollar option tags
    Friend Enum E_ECOLLAR
        COLLARBAREBACK = 25
        COLLARBINDING = 38
        COLLARBOWTIE = 32
        COLLARCONVERTIBLE = 1
        COLLARCROSSOVER = 3
        COLLARDARTED = 30
        COLLARDRAPE = 33
        COLLARDRAPEHOOD = 17
        COLLARFITTEDHOOD = 16
        COLLARFLAT = 13
        COLLARFLOUNCE = 22
        COLLARGATHERED = 35
        COLLARHOOD = 39
        COLLARINSET = 31
        COLLARITALIAN = 21
        COLLARKNITBAND = 8
        COLLARMANDARIN = 4
        COLLARMOCKFLAT = 34
        COLLARMOCKTURTLE = 37
        COLLARNEHRU = 6
        COLLARNONE = 0
        COLLARPETERPAN = 14
        COLLARREVERE = 28
        COLLARRIBBING = 29
        COLLARRUFFLE = 12
        COLLARSAILOR = 19
        COLLARSAILORINSET = 20
        COLLARSHAWL = 26
        COLLARSHAWLPEAKED = 27
        COLLARSHIRT = 2
        COLLARSQUARE = 15
        COLLARSTAND = 5
        COLLARSTANDFALL = 36
        COLLARTAB = 11
        COLLARTABBINDING = 40
        COLLARTIE = 10
        COLLARTURTLENECK = 9
        COLLARTURTLENECK45 = 41
        COLLARTURTLENECK930 = 24
        COLLARVEERIBBING = 23
        COLLARVNECK = 18
        COLLARWING = 7
    End Enum

    ' compared with udtStyle.LapelStyle, codes from the optLapel option tags
    Friend Enum E_NOTCH
        NOTCHSQUARE = 3
    End Enum

    ' compared with udtStyle.Lining, codes from the optLining option tags
    Friend Enum E_LINING
        LININGNO = 2
        LININGYES = 1
    End Enum

    ' compared with udtStyle.FDarts, codes from the optFDarts option tags
    Friend Enum E_DARTS
        DARTONE = 1
        DARTTWO = 2
    End Enum

    ' compared with udtStyle.ShawlType, codes from the optShawl option tags
    Friend Enum E_COLLAR
        COLLARSHAWL = 1
        COLLARSHAWLNOTCH = 3
        COLLARSHAWLSCALLOP = 4
        COLLARSHAWLWING = 2
    End Enum

    ' compared with udtStyle.FNeckline, codes from the optFNeck option tags
    Friend Enum E_NECKLINE
        CIRCLESPLIT = 20
        NECKBAND = 14
        NECKSPLIT = 8
        OFFSHOULDEROFF = 11
        OFFSHOULDERON = 12
    End Enum

    ' compared with udtGlobal.InterfaceStyle
    Friend Enum E_INTERFACE
        INTERFACEEXPLORER = 1
    End Enum

    ' no stored code compares with it
    Friend Enum BlouStyle
        BlouseCowl = 1
        BlouseJVC = 2
        ButtonBackBl = 3
        CCBlouse = 4
        CamiscoleVELSANIA = 5
        ElastBackBl = 6
        ElastSHBl1 = 7
        ElastSHBl2 = 8
        ElastTopBl = 9
        MadrasBl = 10
        NearUAug98 = 11
        NearUFeb99 = 12
        NearUNov98 = 13
        PolyJerseyBlouse = 14
        QuiltJacket = 15
        ShadowVest = 16
        ShirtTypeCWLam = 17
        ShirtTypeKW = 18
        ShirtTypeLam = 19
        TradBlouse = 20
        TradCamisole = 21
        VestShadow = 22
        WaistLinkBl = 23
    End Enum

    ' no stored code compares with it
    Friend Enum DressStyle
        ChemiseBasic = 1
        ChemiseMadras = 2
        CorsetDress = 3
        GownSmock = 4
        GownSuit = 5
        Peignoir2pc = 6
        PrincessSlip = 7
        ShadowPrincess = 8
        Sundress = 9
    End Enum

    ' no stored code compares with it
    Friend Enum JacStyle
        Blazer = 1
        CameoJrJk = 2
        DoubleBreastFantasy = 3
        JNApr98 = 4
        JNAug98 = 5
        JNFeb99 = 6
        JNMay98 = 7
        JNNov98 = 8
        KimonoStyleJk = 9
        LongJacket = 10
        SingBreastFantasy = 11
        SingBreastFantasyRev = 12
        SingleBJk = 13
        Torero = 14
        TradJamaicanJk = 15
        TwoPJkScooped = 16
        VectonBasic = 17
    End Enum

    ' no stored code compares with it
    Friend Enum JumpsuitStyle
        ArmsInVest = 1
        BaggyPants = 2
        FullJumpsuit = 3
        GownWestern = 4
        JPSCowl = 5
        JacketJP = 6
        JoggerHood = 7
        JumpsuitCowl = 8
        MadrasJumpsuit = 9
        MarBelleJPS = 10
        Palazza = 11
        Sare = 12
        TradJumpsuit = 13
    End Enum

    ' compared with giGarmentType: gbShorts is the skirts screen (8, LClosureBtns and the skirt pleats),
    ' gnSkirt the dress skirt (3, as SetFrontClosureStyles' Case 3: EnableDressSkirtPleatsByStyle, WrapShapeBtns)
    Friend Enum ENM_Garment
        gbShorts = 8
        gbSlip = 2
        gnDress = 3
        gnPants = 6
        gnSkirt = 3
    End Enum

    ' compared with udtStyle.YokeSeam, codes from the optYokeSeam option tags
    Friend Enum ENM_Seam
        gnArmscye = 100
        gnDart = 101
    End Enum

    ' compared with udtStyle.HemlineTreatment
    Friend Enum ENM_Hemline
        gnRuffle = 1
    End Enum

    ' compared with udtStyle.HemlineSweep
    Friend Enum ENM_Sweep
        gnStraight = 1
    End Enum

    ' compared with udtStyle.NumFTorsoDarts, the dart count the option tags give (0 Darts = 0, 1 Dart = 1 ...)
    Friend Enum eNumFTorsoDarts
        Two = 2
        Three = 3
        Four = 4
    End Enum

    ' compared with udtStyle.NumBTorsoDarts
    Friend Enum eNumBTorsoDarts
        Two = 2
        Three = 3
        Four = 4
    End Enum

    ' compared with udtStyle.FWaistStyle, codes from the optFWaistStyle option tags
    Friend Enum ePanelStyle
        SShape = 100
        SingleCurve = 101
        Straight = 1
    End Enum

    ' compared with udtReminders.Reminder
    Friend Enum enumReminders
        NoSeams = 0
    End Enum

    ' compared with udtStyle.HemShape, codes from the optHemShape option tags
    Friend Enum ModbSloper
        ' Bodice, SkirtTrouser and SkirtWrap are also compared with giGarmentType: the slopers (1), dresses (3)
        ' and skirts (8) screens (SkirtTrouser's branches go by the dress bodice length and component);
        ' Uyoke is compared with udtStyle.ULength: Empire Length (3); High with udtStyle.HemlineSweep: Tapered (3).
        Bodice = 1
        Curved = 2
        DoubleHip = 7
        FittedBodice = 103
        High = 3
        None = 0
        PartCircular = 105
        Shaped = 106
        Side = 107
        SkirtTrouser = 3
        SkirtWrap = 8
        Square = 1
        Triangular = 5
        Uyoke = 3
        Vee = 113
    End Enum

    ' compared with udtStyle.SleeveStyle: the screens' sleeve slots (optSleeve0-35 and 41, the numbers DrawSleeve
    ' drafts: Raglan, Dolman, Kimono, Peasant 30-33 as EnableArmShapeByStyle sets them; 40 and 42-45 have no
    ' button). The sleeve rules list these names where 011's list its sleeve numbers, so each name has the
    ' slot whose caption 011's screen gives that number (Straight 2 Set In, Bell 36 Slit 22, TShaped 39
    ' Binding 15, OffShoulder 20 Oversized 41 ...); BishopSleeve is 20, the sleeve the double-dart rule
    ' drops as SetFrontDartStyles does; the names no 011 sleeve on these screens answers match no option.
    Friend Enum eSleeveStyleType
        Bell = 22
        Belled = 5
        BishopSleeve = 20
        Bolero = 16
        Brocade = 23
        BubbleSleeve = 6
        CapSleeve = 7
        ChadoraMantle = 28
        Dolman = 31
        DoubleBell = 25
        DoubleBubble = 11
        DoubleFlared = 40
        DoubleGodet = 27
        DoubleHourGlass = 44
        Facing = 1
        Flared = 12
        Gathered = 4
        GodetSleeve = 10
        HourGlass = 14
        Kimono = 32
        Leg_of_Mutton = 9
        LotusSleeve = 26
        MutliTucks = 116
        Mutton = 45
        NoSleeve = 0
        OffShoulder = 41
        Off_the_ShoulderSleeve = 34
        OneShoulder = 8
        [Open] = 121
        Peasant = 33
        Petal = 29
        Poncho = 21
        Raglan = 30
        RollupSleeve = 124
        ShirredCap = 24
        SplitSleeve = 118
        Straight = 2
        StraightShirt = 127
        TShaped = 15
        TShirt = 35
        ThreeQuarterBell = 17
        ThreeQuarterBubbleSleeve = 18
        ThreeQuarterLotusSleeve = 19
        TriangleSleeve = 133
        UShaped = 3
        UnderarmBell = 13
        Watteau = 136
    End Enum

    ' compared with udtStyle.ArmholeType
    ' gActiveCAD.SetLayer([Or].All, n): -1 stands for every entity.
    Friend Enum [Or]
        All = -1
    End Enum

    Friend NotInheritable Class eArmholeClass
        Friend Enum ArmUnderarmType
            Attached = 1
            TShaped = 2
            DolmanType = 3
            OffshoulderType = 5
            DolmanSleeveType = 7
            Kimono = 8
            Peasant = 9
            NoArmhole = 4
            RaglanType = 6
        End Enum
    End Class

    ' compared with udtStyle.SleeveCuff: the cuff Tags (0-19, the same cuffs as on 011's screens), each name
    ' the cuff 011's sleeve rules (SetSleeveCuffStyles, the Juliet cuffs) use in its place
    Friend Enum eSleeveCuffType
        BasicCuffs = 12
        BoxPleatCuff = 18
        CuffWCircularWaistline = 15
        CuffsWEyelets = 4
        CuffsWSplit = 10
        DoubleBreastedCuffs = 14
        FitCuffsWThreeEyelets = 17
        FittedCuffs = 8
        FittedHourGlass = 2
        FittedHourGlassWEyelets = 16
        FoldUpCuff = 11
        ' the cuff a hem other than Straight rules out (Roll Up, 7), as the siblings' EnableSleeveCuffs number it
        HourGlassCuffs = 7
        LongTapered = 1
        MilitaryCuffs = 19
        NoCuff = 0
        NoFitCuffs = 3
        RibKnitCuffs = 5
        Sweatband = 6
        ThreeQuarterCuff = 9
        ZigzagCuffs = 13
    End Enum

    ' compared with udtStyle.FNeckline: the Straight (22) and Sabrina (23) necks, which 011's sleeve rule
    ' names there (the same neck Tags)
    Friend Enum eNecklineType
        Strapless = 22
        V_Neck = 23
    End Enum

    ' compared with udtStyle.SleeveLenOption: the four length buttons (Tags 1 to 4) from the shortest,
    ' as the siblings' sleeve rules number them (EnableSleeveLengths, SetSleeveConvertible)
    Friend Enum eSleeveLengthType
        Elbow = 3
        [Short] = 2
        VeryShort = 1
        Wrist = 4
    End Enum

    ' compared with udtStyle.SleeveHemShape, codes from the optSleeveHemShape option tags
    Friend Enum eSleeveHemType
        AsymmetricHem = 2
        Draped = 8
        Gathered = 3
        Godet = 7
        HighLowHem = 4
        Pointed = 6
        Squared = 5
        Straight = 1
    End Enum

    ' compared with udtStyle.SleeveCuff
    Friend Enum eSleevePlacketType
        LongPlacket = 1
        NoPlacket = 0
        Tailored = 2
    End Enum

    ' compared with udtStyle.SleeveSeam: the optUnderarmSeam Tags (Tapered 1 ... Wrist Dart 4, Elbow Dart 5,
    ' Flared 6), the other two where 011's sleeve rules have 2 and 3
    Friend Enum eSleeveSeamType
        ElbowDart = 5
        Flared = 6
        Tapered = 1
        TaperedWithYoke = 2
        VentedYoke = 3
        WristDart = 4
    End Enum

    ' no stored code compares with it
    Friend Enum eGodetType
        One = 1
        Three = 2
        Two = 3
    End Enum

    ' compared with udtStyle.RaglanStyle, codes from the optRaglan option tags
    Friend Enum eRaglanType
        Curved = 3
        Dolman = 2
        Flat = 1
    End Enum

    ' compared with udtStyle.HemlineSweep, codes from the optHemSweep option tags (Straight 1,
    ' Flared 2, Tapered 3)
    Friend Enum HemlineSweep
        LittleSweep = 3
        ModerateSweep = 2
        NoSweep = 1
    End Enum

    ' compared with udtStyle.LWaist, codes from the Toddlers optWaist option tags
    Friend Enum WaistTreatment
        Casing = 3
        FaceFinished = 1
        PanelYoke = 4
        Ribbing = 12
        Smocking = 5
    End Enum

    ' compared with udtStyle.HemlineTreatment
    Friend Enum HemlineFinishes
        Footies = 12
        NoHem = 0
    End Enum

    ' compared with udtGlobal.InterfaceStyle
    Friend Enum InterfaceType
        Advanced = 1
        Learning = 0
    End Enum

    ' compared with udtStyle.CollarStyle, codes from the optCollar option tags
    Friend Enum CollarTypes
        CollarStand = 5
        FittedHood = 16
        FlatCollar = 13
        Flounce = 22
        FrenchFacing = 102
        GatheredCollar = 35
        KnitBand = 8
        LapelCollar = 104
        NoCollar = 0
        PeterPanCollar = 14
        Ribbing = 29
        Ruffle = 12
        SailorCollar = 19
        ShirtCollar = 2
        SquareCollar = 15
        TurtleNeck = 9
    End Enum

    ' compared with udtStyle.FNeckline
    Friend Enum NecklineTreatment
        BandNeckline = 1
        BateauNeckline = 2
        DeepScoop = 3
        FittedNeckline = 4
        ModifiedScoop = 5
        NoNeckline = 0
        SquaredScoop = 6
    End Enum

    ' compared with udtStyle.LPocket, codes from the optLPocket option tags
    Friend Enum PocketTypes
        InseamPocket = 100
        LowerPocket = 101
        ShoulderPocket = 102
        SideFrontPocket = 103
        SlashPocket = 104
        WaistFrontPocket = 105
        WaistHipPocket = 106
        WeltPocket = 107
        Zipper = 108
    End Enum

    ' compared with udtStyle.UClosure, LClosure and BClosure, codes from the Toddlers optClosure option
    ' tags (No Closure 0, Front Button 1, Front Zipper 3, Back Zipper 4, Back Button 6; the back's
    ' Back Zipper 1, Back Button 3): the front is on the fold for 0, 4 and 6
    Friend Enum MCLOSURES
        cButtonFly = 1
        cClosed = 0
        cLapover = 1
        cMetalZipper = 3
        cRaglan = 4
        cSnap = 6
    End Enum

    ' compared with udtStyle.HemlineSweep
    Friend Enum MSWEEPDIRECTION
        cStoF = 1
    End Enum

    ' compared with udtStyle.WaistFit, codes from the optWaistFit option tags
    Friend Enum MFIT
        cSWayed = 100
        cStraight = 101
    End Enum

    ' compared with udtStyle.LWaist
    Friend Enum MWAISTBAND
        cContour = 1
        cSaddle = 2
    End Enum

End Module

Friend NotInheritable Class modEnumerators
    ' no stored code compares with it
    Friend Enum eUnits
        Imperial = 0
        Metric = 1
    End Enum

End Class

Friend NotInheritable Class Enums
    ' compared with udtStyle.SleeveCuff
    Friend Enum udtSleeveCuff
        None = 0
    End Enum

    ' compared with udtStyle.SleeveHemShape, codes from the optSleeveHemShape option tags
    Friend Enum udtSleeveHemShape
        AShapedGodet = 100
    End Enum

    ' compared with udtStyle.SleeveSeam
    Friend Enum udtSleeveSeam
        Bell = 1
    End Enum

    ' compared with udtStyle.SleeveStyle, codes from the optSleeve option tags
    Friend Enum udtSleeveStyle
        Bishop = 12
        Butterfly = 100
        CShapedPanel = 101
        Cap = 102
        Corset = 103
        ElbowHighASeam = 104
        ElbowLowASeam = 105
        Extended = 106
        ExtensionPiece = 107
        Flutter = 108
        GShapedPanel = 109
        Juliet = 14
        Lantern = 19
        LegOMutton = 110
        LongBasic = 111
        LongBottomBell = 112
        LongFLSeam = 113
        LongFeathered = 114
        LongPinTucked = 115
        LongRounded = 116
        LongTopBell = 117
        Petal = 4
        Puff = 8
        ShortBasicFlared = 118
        ShortBasicRounded = 119
        ShortFeathered = 120
        ShortGathered = 121
        ShortPinTucked = 122
        ShortRaglan = 123
        SideSeamPuff = 124
        ThreeQtrFeathered = 125
        ThreeQtrPinTuck = 126
        ThreeQtrRaglan = 127
        Tulip = 128
    End Enum

End Class

Friend NotInheritable Class Functions
    ' no stored code compares with it
    Friend Enum Layers
        UBack = 104
        UFront = 100
        USBack = 105
        USFront = 102
    End Enum

End Class

Friend NotInheritable Class modEnumeratedTypes
    ' no stored code compares with it
    Friend Enum GarmentType
        Coats = 4
        Dresses = 3
    End Enum

    ' compared with udtStyle.FNeckline; no front neckline option sets it (1 is Jewel's tag)
    Friend Enum Necklines
        UnfinishedSweetheart = 36
    End Enum

    ' compared with udtStyle.ULength
    Friend Enum ULengthAdjustmentEffects
        TopBottomBoth = 1
        TopBottomNeckEffect = 2
    End Enum

End Class

Friend NotInheritable Class Enumerations
    ' no stored code compares with it
    Friend Enum GarmentTypes
        ToddlerShirt = 1
        Dress = 3
        Jumpsuit = 5
        Pant = 6
        Skirt = 8
    End Enum

    ' compared with udtGlobal.iUnits
    Friend Enum enUnits
        Centimeters = 1
        Inches = 0
    End Enum

End Class

Friend NotInheritable Class modArmholeTypes
    ' compared with udtStyle.ArmholeType
    Friend Enum ArmType
        FromSnipStraps = 1
        SetProximity = 2
    End Enum

End Class
