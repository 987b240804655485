' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modEnumerations

    ''' <summary>
    ''' Single and Double are 0 and 2, while the pleat and fan styles take 100 to 102, so 1 has no
    ''' name here; VB still lets any Integer be stored in a variable of this type.
    ''' </summary>
    Friend Enum eDartType
        [Single] = 0
        ' both darts (2), as SetFrontDartStyles numbers the dart options
        [Double] = 2
        BoxPleat = 100
        Fan = 101
        ReverseFan = 102
    End Enum

    ''' <summary>
    ''' Women 0, Men 1 and Children 2 match BodyType and BodyTypes further down. With Option Strict
    ''' Off a value of one of these types can be assigned to another implicitly, and the shared
    ''' numbers keep its meaning.
    ''' </summary>
    Friend Enum eBodyType
        Women = 0
        Men = 1
        Children = 2
    End Enum

    ''' <summary>
    ''' Numbered 0 to 5 in declaration order.
    ''' </summary>
    Friend Enum eModule
        Base = 0
        BaseRules = 1
        Tags = 2
        MTF = 3
        Nests = 4
        Layouts = 5
    End Enum

    Friend Enum Closure
        CasingAll = 0
        MgtCasing = 1
        Centre = 2
        ''' <summary>
        ''' Open sits at 100, apart from the 0 to 2 run of the casing and centre closures.
        ''' </summary>
        Open = 100
    End Enum

    Friend Enum eULength
        eTrouserLength = 0
        ePantyhoseLength = 1
        eKneeLength = 2
        eTopLength = 3
        ''' <summary>
        ''' The four lengths run 0 to 3, and the waist placements Blouson, Bloused and Empire start
        ''' again at 100.
        ''' </summary>
        Blouson = 100
        Bloused = 101
        Empire = 102
    End Enum

    ' compared with giGarmentType, which the garment buttons' Tags set (1 Fit Garments, 2 Tops, 3 Dresses,
    ' 4 Jackets, 5 Jumpsuits, 6 Pants, 8 Skirts, 9 Accessories, 12 Swimwear, 13 Infants, 14 Toddlers); the
    ' garments this program has no screen for take numbers no screen sets.
    Friend Enum eGarmentType
        Maternity = 120
        TopMaternity = 121
        Trouser = 122
        Shorts = 123
        PrincessSeam = 124
        Dress = 3
        Jumpsuit = 5
        Pants = 6
        Romper = 108
        Cardigan = 109
        Coveralls = 10
        Lehenga = 11
        Petticoat = 112
        Skirt = 8
        Toddlers = 14
        UnitedFrontBack = 114
        SlantSeam = 15
        Cowl = 16
        DressJumper = 17
        Vest = 18
        Tunic = 19
        ''' <summary>
        ''' Overall, CoatDress and Corset take 100 to 102. No number in this type is used twice, so
        ''' turning a value back into its name gives a single answer.
        ''' </summary>
        Overall = 100
        CoatDress = 101
        Corset = 102
        ' the jackets (4), whose Cut On Cap DrawSleeve does not draft, as 011's sleeve rule withholds it there
        Shoe = 4
    End Enum

    Friend Enum eDarts
        ''' <summary>
        ''' Left and None are both 0, so a test for None is also true for Left, and ToString on 0
        ''' may return either name; Plain and Raw start at 100.
        ''' </summary>
        Left = 0
        DrapeBothSides = 1
        DrapeRight = 2
        DrapeLeft = 3
        BothSides = 4
        None = 0
        Plain = 100
        Raw = 101
    End Enum

    Friend Enum eLength
        Knee = 0
        BelowKnee = 1
        Mini = 2
        Floor = 3
        ''' <summary>
        ''' Petite shares 0 with Knee, so a length stored as Petite compares equal to Knee.
        ''' </summary>
        Petite = 0
    End Enum

    Friend Enum SleeveType
        KimonoSleeve = 0
        Kimono = 1
        Peasant = 2
        Shrug = 3
        Raglan = 4
        FullOffSholuder = 5
        ''' <summary>
        ''' NoSleeve, FaceFinishedShy, FittedSleeve and Petal reuse 0, 1, 2 and 4, so in any
        ''' comparison they equal KimonoSleeve, Kimono, Peasant and Raglan in that order.
        ''' </summary>
        NoSleeve = 0
        FaceFinishedShy = 1
        FittedSleeve = 2
        Petal = 4
        Cap = 7
        Puff = 8
        CircleSkimmer = 13
        Ruffle = 25
        HalfCircle = 28
        PuffedCap = 34
        ''' <summary>
        ''' Bell through TrumpetSleeve run in steps of one from 100 to 113, above the highest small
        ''' code, 34.
        ''' </summary>
        Bell = 100
        OversizedDolman = 101
        RaglanSleeve = 102
        StraightBellSleeve = 103
        FlangeSleeve = 104
        ShortKimonoSleeve = 105
        KapCap = 106
        Flutter = 107
        PointedSleeve = 108
        BishopSleeve = 109
        BishopKimono = 110
        Wedge = 111
        LinedWedge = 112
        TrumpetSleeve = 113
    End Enum

    ' The front neckline Tags: Jewel 1 (the infant code's Round Neck), Scoop 2, Straight Vee 3, Boat 4, Sweetheart 5,
    ' Square 6, Keyhole 10, Horseshoe 19, Cowl 20, Straight 22 (off shoulder), Sabrina 23 (drawn as the boat neck).
    Friend Enum eNeckline
        eFlowerNB = 0
        eRound = 1
        eScoop = 2
        eCowl = 20
        eU = 19
        eKeyhole = 10
        eStraight = 22
        eV = 3
        eDeepV = 8
        ''' <summary>
        ''' eJewel repeats eRound's 1, and eOffShoulder repeats eStraight's 22, so each pair is one
        ''' value.
        ''' </summary>
        eJewel = 1
        eBateau = 23
        eBoatNeck = 4
        eHalterNeck = 12
        eBowTie = 13
        eOffShoulder = 22
        eSquare = 6
        eSweetheart = 5
        ''' <summary>
        ''' Boat through Point run 17 to 29 and overlap the codes above: OffShoulder is 19 like eU,
        ''' TurtleNeck 20 like eCowl, VNeck 22 like eStraight, and DipVNeck 23 like eBateau. Boat
        ''' (17) is not eBoatNeck (4). A Select Case naming two equal members runs only the first
        ''' matching Case.
        ''' </summary>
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

    ''' <summary>
    ''' Each spelling pair shares a value, so iUnits compared with eInches or Inches gives the same
    ''' result; LoadFitGarmentDefaultComboBoxes branches only on these two numbers.
    ''' </summary>
    Friend Enum eUnits
        eInches = 0
        eCentimeters = 1
        Inches = 0
        Centimeters = 1
    End Enum

    Friend Enum eYoke
        eCurved = 0
        FullYokeNoDarts = 1
        UnderbustYoke = 2
    End Enum

    Friend Enum eCollar
        eJewel = 0
        eMandarin = 1
        eBand = 2
        eConvertible = 3
        eV = 4
    End Enum

    Friend Enum eSleeve
        eShort = 0
        eStraightCut = 1
        eCurved = 2
        eRaglan = 3
        eLeveledRaglan = 4
        ePlainRaglan = 5
        eFullRslvframe = 6
        eRufflle = 7
        eFlounce = 8
    End Enum

    Friend Enum GarmentCategory
        DressesDesigns = 0
        Jacket = 1
    End Enum

    Friend Enum GarmentBodies
        LeftBody = 0
        RightBody = 1
    End Enum

    Friend Enum WaistFitOption
        Fitted = 0
    End Enum

    Friend Enum YokeStyleOption
        ReverseRounded = 0
        YokeFollowsArmscye = 1
    End Enum

    Friend Enum HLineShapes
        iTrapezoid = 0
    End Enum

    ''' <summary>
    ''' iTrain and On are both 1; 0, the default of a new variable of this type, has no name.
    ''' </summary>
    Friend Enum TrainStyles
        iTrain = 1
        [On] = 1
    End Enum

    Friend Enum BodiceMarkingLayers
        ''' <summary>
        ''' Each member takes its value from an ly layer constant, so the numbers follow those
        ''' constants, which must be constant integral expressions for this to compile.
        ''' </summary>
        lFront = lyLFront
        lBack = lyLBack
        lSFront = lyLSFront
        lSBack = lyLSBack
        lCFront = lyLCFront
        lCBack = lyLCBack
    End Enum

    ''' <summary>
    ''' Numbered 0 to 17 in declaration order, unlike GarmentType below: Skirt is 4 here and 3
    ''' there. A GarmentTypes value used where GarmentType is expected, which Option Strict Off
    ''' allows, keeps its number, so GarmentTypes.Skirt read as GarmentType is Chemise.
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

    Friend Enum eGarmentPieces
        ''' <summary>
        ''' Skirt_Back and Skirt_Front equal BodiceMarkingLayers.lBack and lFront, since both read
        ''' lyLBack and lyLFront.
        ''' </summary>
        Skirt_Back = lyLBack
        Skirt_Front = lyLFront
    End Enum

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

    Friend Enum ShapeConstruction
        Smooth = 0
        ShearHips = 1
        SmoothHipCrv = 2
    End Enum

    Friend Enum SeamCode
        YFront = lyYFront
        ''' <summary>
        ''' SBFRONT and FRONT both read lyLFront, so they are one value.
        ''' </summary>
        SBFRONT = lyLFront
        FSidWHip = lyLCFront
        FSidLHip = lyLSFront
        BBACK = lyLBack
        BSidLHip = lyLSBack
        FRONT = lyLFront
        FFACING = lyFacingFront
    End Enum

    Friend Enum PieceNameText
        SFRONT = lyLFront
        WaistTab = lyYFront
        SBACK = lyLBack
        BSidLHip = lyLSBack
        FFACING = lyFacingFront
    End Enum

    Friend Enum eLayerTypes
        ''' <summary>
        ''' Back is 0 and Front 1 here, the reverse of LayerIndex and ePieceType, where Front is 0
        ''' and Back 1.
        ''' </summary>
        Back = 0
        Front = 1
    End Enum

    Friend Enum WaistStyle
        elasticCasing = 0
    End Enum

    Friend Enum ClosureStyles
        ''' <summary>
        ''' ButtonClosureatSideSeam is 15 while the other three are 1 to 3; no member is 0.
        ''' </summary>
        ButtonClosureatSideSeam = 15
        ClosureonSide = 1
        ZipperClosureatCenterBackSeam = 2
        ClosureonBack = 3
    End Enum

    Friend Enum PieceCode
        ''' <summary>
        ''' PieceCode and LayerIndex both run 0 to 5 with front and back first.
        ''' </summary>
        LeftFront1 = 0
        LeftBack1 = 1
        LeftSideFront2 = 2
        LeftSideBack2 = 3
        LeftSpFront2 = 4
        RightSpBack2 = 5
    End Enum

    Friend Enum LayerIndex
        Front = 0
        Back = 1
        LeftSideFront = 2
        LeftSideBack = 3
        LeftCenterFront = 4
        RightCenterBack = 5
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

    Friend Enum HemShapes
        clsSkirtFishTail = 0
    End Enum

    Friend Enum WaistStyleIn
        ''' <summary>
        ''' Numbering starts at 1, so a variable left at its default 0 holds no named style;
        ''' PantHemlineStyle, PantStyles, WaistFit, Length and Sloper likewise have no 0.
        ''' </summary>
        Standard = 1
        Facing = 2
        RFacing = 3
        Casing = 4
        BulletCasing = 5
        SquareElastic = 6
        NoWaistBand = 7
        Fold = 8
        Sailor = 9
        DoubleLoop = 10
    End Enum

    Friend Enum PantHemlineStyle
        Rolled = 1
    End Enum

    Friend Enum PantStyles
        Regular = 1
        StraightNarrow = 2
        webStraightSlashCut = 3
    End Enum

    Friend Enum eBodySide
        RightBodySide = 0
        LeftBodySide = 1
        Sleeve = 2
    End Enum

    Friend Enum eArmholeType
        Regular = 0
        Round = 1
        Fashion = 2
        Extreme = 3
    End Enum

    Friend Enum eSleeveStyle
        Casey = 0
    End Enum

    Friend Enum eLayers
        eBackMarkings = lyLBack
    End Enum

    Friend Enum eHem
        eNoHem = 0
        eSewingHem = 1
    End Enum

    Friend Enum BackDartsWovens
        TwoBackShoulderDart = 0
    End Enum

    Friend Enum WaistFit
        ''' <summary>
        ''' Straight through ExtraFullWaist run 3 to 7; 0 to 2 have no name.
        ''' </summary>
        Straight = 3
        Flared = 4
        NaturalWaist = 5
        Contour = 6
        ExtraFullWaist = 7
    End Enum

    Friend Enum FrontDartsWovens
        twoDarts = 0
        oneDart = 1
        BellShape = 2
    End Enum

    Friend Enum BackDartsKnits
        noDart = 0
        oneDart = 1
    End Enum

    Friend Enum uGarmentType
        gSWIMMER_OR_SKIRT = 0
        gDRESS = 1
        gPANTS = 2
        gSHORTS = 3
    End Enum

    Friend Enum Types
        Plus = 0
        Girls = 1
        FenmeRaProto = 2
        ValravioPF64 = 3
        PlumpBums = 4
        Welvario = 5
        WelvarioProto = 6
    End Enum

    Friend Enum Length
        ''' <summary>
        ''' BelowKnee is 4 here and 1 in eLength, so the two length types cannot stand in for each
        ''' other.
        ''' </summary>
        FullBust = 1
        Micro = 2
        Tunic = 3
        BelowKnee = 4
        FullLength = 5
        Trench = 6
    End Enum

    Friend Enum eaLayers
        ''' <summary>
        ''' Upper pieces use 100 to 107 and lower pieces 108 to 115, each number once; facings and
        ''' yokes sit between 129 and 178, and PRINT_RECTANGLE at 214. Members are declared out of
        ''' numeric order.
        ''' </summary>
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

    Friend Enum eComponentFlag
        BackYoke = 0
        FullLining = 1
        Lining = 2
        Fleece = 3
        Fabric = 4
    End Enum

    Friend Enum Sloper
        Front = 1
        Back = 2
        ''' <summary>
        ''' Numbers start at 1 and are declared out of order: FrontSide 7 and BackSide 8 come before
        ''' FrontCenter 3.
        ''' </summary>
        FrontSide = 7
        BackSide = 8
        FrontCenter = 3
        BackCenter = 4
        FrontSubSide = 5
        BackSubSide = 6
    End Enum

    Friend Enum ePieceType
        Front = 0
        Back = 1
        ''' <summary>
        ''' FacingFront 13 and FacingBack 15 leave 2 to 12 and 14 unnamed.
        ''' </summary>
        FacingFront = 13
        FacingBack = 15
    End Enum

    Friend Enum BodyType
        ''' <summary>
        ''' Men and Children match eBodyType and BodyTypes; 0 has no name in this type.
        ''' </summary>
        Men = 1
        Children = 2
    End Enum

    Friend Enum ENUMLayers
        lsdStyleText = 1
    End Enum

    Friend Enum eFrontDarts
        ''' <summary>
        ''' NoDarts 0 and DartExtension 1 match eBackDarts, so those two values mean the same in
        ''' both types.
        ''' </summary>
        NoDarts = 0
        DartExtension = 1
        SingleDart = 2
        SingleDartDoubleKnife = 3
        ArmholeV = 4
    End Enum

    Friend Enum eBackDarts
        NoDarts = 0
        DartExtension = 1
    End Enum

    Friend Enum uRowString
        ''' <summary>
        ''' Numbered 0 to 30 in declaration order, with no gaps or repeats.
        ''' </summary>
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

    Friend Enum RowString
        FULL = 0
        LOOP_CLOSURE = 1
        BUTTON_CLOSURE = 2
        FROG_CLOSURE = 3
    End Enum

    Friend Enum eYokeSeam
        Neckline = 0
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum BodyTypes
        WOMAN = 0
        ''' <summary>
        ''' Women repeats WOMAN's 0, so the two names are one value.
        ''' </summary>
        Women = 0
        Men = 1
        Children = 2
    End Enum

End Module
