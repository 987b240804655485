''' <summary>
''' The option enums and sketch constants that the designers, the reset routines and the editor name.
''' Garment enums take the gt* values of modConstants (the designer ribbon Tags); the cwl* necklines
''' and collars take the modConstants neck and collar codes where one of that name exists; the other
''' option enums count from 0, the "none" choice first.
''' </summary>
Module modDesignerEnums

    ''' <summary>
    ''' Two kinds of value live in the cwl block: names copied from neck and collar codes, and the
    ''' literals 100 to 115, each used once, with 116 the next unused literal here. Two constants
    ''' holding one value cannot be told apart by any comparison, so a new literal must avoid these
    ''' numbers and the copied codes.
    ''' </summary>
    Friend Const cwlVeeNeckLine = VNeck
    Friend Const cwlDblJeweledVeeNeckLine = JeweledVeeNeck
    Friend Const cwlCurvedVeeNeckLine = CurvedVeeNeck
    Friend Const cwlCloverLapelShape = 100
    Friend Const cwlScoopNeckLine = ScoopNeck
    Friend Const cwlSquaredCollarLine = 101
    Friend Const cwlPeakedCollarLine = 102
    Friend Const cwlJewelNeckLine = JewelNeck
    Friend Const cwlStandFall = StandFallCol
    Friend Const cwlPeakedLapel = 103
    Friend Const cwlNehru = NehruCol
    Friend Const cwlMandarin = MandarinCol
    Friend Const cwlKnitBand = KnitBandCol
    Friend Const cwlConvertible = ConvertibleCol
    Friend Const cwlBand = BandCol
    Friend Const cwlWingTip = WingTipCol
    Friend Const cwlVNeckCollar = VNeckCol
    Friend Const cwlSquareNeckLine = SquareNeck
    Friend Const cwlSportHood = SportCol
    Friend Const cwlSailor = SailorCol
    Friend Const cwlItalian = ItalianCol
    Friend Const cwlInsetSailor = SailorInsetCol
    Friend Const cwlFittedHood = FittedHoodCol
    Friend Const cwlVeeBoatNeckLine = VeeBoatNeck
    Friend Const cwlTabCollar = TabCol
    ''' <summary>
    ''' cwlScoopCollar copies ScoopNeckCol while cwlScoopNeckLine copies ScoopNeck, so the two are
    ''' equal only if those source codes are equal. A collar test and a neckline test for scoop are
    ''' therefore written against different constants.
    ''' </summary>
    Friend Const cwlScoopCollar = ScoopNeckCol
    Friend Const cwlHenley = 104
    Friend Const cwlVeeRibbing = RibbingCol
    Friend Const cwlTurtleneck = TurtleNeckCol
    Friend Const cwlShelleyNeckLine = ShelleyNeck
    Friend Const cwlNotchedLapel = NotchedCol
    ''' <summary>
    ''' cwlNone takes the Collarless code rather than a literal 0, so a test for no collar should
    ''' compare against cwlNone and not against zero or an enum's 0 member.
    ''' </summary>
    Friend Const cwlNone = Collarless
    ''' <summary>
    ''' The literals 105 to 115 name closures, a vest, a sleeve and a jumpsuit rather than
    ''' necklines, yet they share the cwl prefix and one numbering with the lapel literals 100 to
    ''' 104. No two of these literals collide.
    ''' </summary>
    Friend Const cwlJumpsuit = 105
    Friend Const cwlZipClosure = 106
    Friend Const cwlVeeCollar = 107
    Friend Const cwlUnivClosure = 108
    Friend Const cwlSngBreastedClosure = 109
    Friend Const cwlHiddenZipperClosure = 110
    Friend Const cwlDblBreastedClosure = 111
    Friend Const cwlBackClosure = 112
    Friend Const cwlVest = 113
    Friend Const cwlShelley = 114
    Friend Const cwlRaglanSleeve = 115
    ''' <summary>
    ''' cwlBandNeckline copies BandNeck while cwlBand copies BandCol, so a band neckline and a band
    ''' collar are kept as separate codes.
    ''' </summary>
    Friend Const cwlBandNeckline = BandNeck
    ''' <summary>
    ''' Each dciG id is a gt garment code, so it compares equal to the ribbon Tag value of the same
    ''' garment without any translation.
    ''' </summary>
    Friend Const dciG_Tops_ID = gtTop
    Friend Const dciG_Skirt_ID = gtSkirt
    Friend Const dciG_Sheath_ID = gtSheath
    Friend Const dciG_Pants_ID = gtPants
    Friend Const dciG_Jumpsuit_ID = gtJumpsuit
    Friend Const dciG_Jackets_ID = gtJacket
    Friend Const dciG_Dresses_ID = gtDress
    Friend Const dciG_FitGarment_ID = gtFoundation
    Friend Const dciG_Accessories_ID = gtAccessories
    ''' <summary>
    ''' MODULETYPE_FOUNDATION and dciG_FitGarment_ID both take gtFoundation and are therefore the
    ''' same number. Code branching on one also branches on the other.
    ''' </summary>
    Friend Const MODULETYPE_FOUNDATION = gtFoundation
    Friend Const MODULETYPE_ACTIVEWEAR = gtActivewear
    ''' <summary>
    ''' giPants_Shorts copies a pant length code, PantLenShorts, not a garment code like its
    ''' neighbours.
    ''' </summary>
    Friend Const giPants_Shorts = PantLenShorts

    ''' <summary>
    ''' The values run 0 to 19 without gaps, so a stored Integer names a member exactly when it lies
    ''' in that range. Straight, at 0, is what an unset field of this type holds.
    ''' </summary>
    Friend Enum gEnumDressSkirtLength
        Straight = 0
        Pencil = 1
        Peasant = 2
        Pinafore = 3
        Cutaway = 4
        Princess = 5
        Trumpet = 6
        BoxPleats = 7
        Tiered = 8
        Gathered = 9
        Angel = 10
        HighLowDown = 11
        BCCPleats = 12
        Flared = 13
        FlareHip = 14
        Tennis = 15
        BoatShaped = 16
        Wrap = 17
        Peplum = 18
        PeplumHighLow = 19
    End Enum

    ''' <summary>
    ''' The values run 0 to 29 without gaps. Only JEWEL_SCOOP at 0 has the same number in
    ''' BackNecklineStyle: FRENCH is 6 here and 1 there, and RAPNeck is 27 here and 4 there.
    ''' </summary>
    Friend Enum FrontNecklineStyle
        JEWEL_SCOOP = 0
        U_SHAPE = 1
        SHELLNeck = 2
        SHORT_V = 3
        DEEP_V = 4
        SHIRT_COLLAR = 5
        FRENCH = 6
        HEART_SHAPED = 7
        OFF_SHOULDER = 8
        SHOULDER_BOAT = 9
        MANDARIN = 10
        STRAIGHT = 11
        BLOCK_NECKLINE = 12
        SCOOP = 13
        DEEP_U = 14
        BOAT = 15
        SQUARE_NECK = 16
        GENTLEMANS_COLLAR = 17
        BACK_TIE_VICTORIAN = 18
        VICTORIAN = 19
        PUT_ON_VICTORIAN = 20
        PUT_ON_VICTORIAN_LADY = 21
        DEEP_PUT_ON_VICTORIAN = 22
        DEEP_PUT_ON_VICTORIAN_LADY = 23
        TURTLENeck = 24
        mockTURTLE_NECK = 25
        SWEETHEART = 26
        RAPNeck = 27
        TIE_WRAP_NECKLINE = 28
        BILLOW_COLLAR = 29
    End Enum

    ''' <summary>
    ''' The numbering differs from CloseOpen except at 0 and 5. CType keeps the number, so
    ''' CF_HOOK_EYE (6) cast to CloseOpen gives 6, which names no member, and CF_ZIPPER (2) becomes
    ''' TIE_STRIP.
    ''' </summary>
    Friend Enum CloseOpen_Renamed
        CF_NO_CLOSURE = 0
        CF_BACK_ZIPPER = 1
        CF_ZIPPER = 2
        CF_BUTTON_PLACKET = 3
        FRONT_OPENING = 4
        CF_SIDE_ZIPPER = 5
        CF_HOOK_EYE = 6
        CF_LAP_ZIPPER = 7
        CF_SNAP = 8
    End Enum

    ''' <summary>
    ''' The values run 0 to 20 without gaps, and cntNonJeweled at 0 is the value of any unset field.
    ''' </summary>
    Friend Enum enumNecklineAll
        cntNonJeweled = 0
        cntOpenJeweledVee = 1
        cntOpenJewel = 2
        cntOpenScoop = 3
        cntOpenVNeck = 4
        cntOpenCurvedVee = 5
        cntOpenBoat = 6
        cntOpenVeeBoat = 7
        cntOpenSquare = 8
        cntLapel = 9
        cntShawlNeck = 10
        cntOpenStrapless = 11
        cntCamisole = 12
        cntBalloon = 13
        cntHalterNeckTied = 14
        cntHalterNeckClosed = 15
        cntSpaghetti1 = 16
        cntSpaghetti2 = 17
        cntNoShoulder = 18
        cntWallis = 19
        cntSurplice = 20
    End Enum

    ''' <summary>
    ''' Only NO_STYLELINE (0) and SHOULDER_PRINCESS (2) have the same number in BackDartOption.
    ''' SHOULDER is 6 here and 1 there, so a front choice cannot be cast into a back field.
    ''' </summary>
    Friend Enum FrontDartOption
        NO_STYLELINE = 0
        SIDE = 1
        SHOULDER_PRINCESS = 2
        NECKLINE = 3
        LOW_PRINCESS_VICTORIAN = 4
        BLOUSON = 5
        SHOULDER = 6
        CF = 7
        WAIST = 8
    End Enum

    ''' <summary>
    ''' The numbers have gaps (2, 6, 8 to 12), so a value such as 3 has no name here and
    ''' Enum.IsDefined returns False for it. Pants 6, Skirts 8 and Accessories 9 match the same
    ''' members of GarTypes.
    ''' </summary>
    Friend Enum eGarmentTypes
        Blouses = 2
        Pants = 6
        Skirts = 8
        Accessories = 9
        Foundation = 10
        Activewear = 11
        Swimwear = 12
    End Enum

    ''' <summary>
    ''' The values run 0 to 7, and CNoCollar at 0 is the default.
    ''' </summary>
    Friend Enum CollarType
        CNoCollar = 0
        CBaseball = 1
        CMandarin = 2
        CStraight = 3
        CBowTie = 4
        CCrossFront = 5
        CSeparateCollar = 6
        CLongShirt = 7
    End Enum

    ''' <summary>
    ''' catLapel (2) and catLapelCollar (20) are distinct values, as are catShawl (3) and
    ''' catShawlCollar (21), so a test meant to cover both needs both members.
    ''' </summary>
    Friend Enum enumCollarStyleAll
        catNone = 0
        catSemiFitted = 1
        catLapel = 2
        catShawl = 3
        catMandarin = 4
        catBand = 5
        catNehru = 6
        catWingTip = 7
        catKnitBand = 8
        catTurtleNeck = 9
        catTabCollar = 10
        catHenleyNeckline = 11
        catFittedHood = 12
        catRibbing = 13
        catVNeckCollar = 14
        catSailor = 15
        catSailorInset = 16
        catItalien = 17
        catScoop = 18
        catStandFall = 19
        catLapelCollar = 20
        catShawlCollar = 21
        catRevereCollar = 22
    End Enum

    ''' <summary>
    ''' The values start at 1, so an unset field holds 0, which names no member and matches none of
    ''' them in a comparison.
    ''' </summary>
    Friend Enum GarTypes
        Bodice = 1
        Blouse = 2
        DressOrSkirt = 3
        Jacket = 4
        Jumpsuit = 5
        Pants = 6
        Sheath = 7
        Skirt = 8
        Accessories = 9
    End Enum

    ''' <summary>
    ''' The members are declared out of numeric order, but every value is explicit, so the order has
    ''' no effect on the numbers, and Enum.GetValues returns them sorted. The number 14 is skipped
    ''' here, while CYVERAEnum uses it for HistoricShirts.
    ''' </summary>
    Friend Enum VELSANIAEnum
        Accessories = 9
        Blouse = 2
        Dress = 3
        Jacket = 4
        Jumpsuit = 5
        Pants = 6
        Sheath = 7
        Skirt = 8
        Foundation = 10
        Activewear = 11
        Swimwear = 12
        Infant = 13
        Toddler = 15
    End Enum

    ''' <summary>
    ''' None is 0 and is the default, although it is declared after three other members. Shoes at 20
    ''' lies far above the rest.
    ''' </summary>
    Friend Enum GarmentType
        Foundations = 10
        Activewear = 11
        Swimwear = 12
        None = 0
        Top = 2
        Shoes = 20
    End Enum

    Friend Enum BackDartOption
        NO_STYLELINE = 0
        SHOULDER = 1
        SHOULDER_PRINCESS = 2
        LOW_PRINCESS_VICTORIAN = 3
    End Enum

    Friend Enum gEnumHemLineStyle
        Straight = 0
    End Enum

    Friend Enum gEnumHemLineSweepSkirt
        Straight = 0
        TitleLine = 1
    End Enum

    ''' <summary>
    ''' FitType, at 1, is the lowest member, so the default 0 names nothing here. InfantType 13 and
    ''' ToddlerType 15 carry the same numbers as Infant and Toddler in VELSANIAEnum.
    ''' </summary>
    Friend Enum gEnumGarmentType
        Topstype = 2
        DressType = 3
        JacketType = 4
        JumpsuitType = 5
        SwimwearType = 12
        ToddlerType = 15
        InfantType = 13
        SkirtType = 8
        FitType = 1
    End Enum

    Friend Enum eFDarts
        None = 0
    End Enum

    Friend Enum eBDarts
        None = 0
        Shoulder = 1
    End Enum

    ''' <summary>
    ''' Each kind carries an explicit code (1, 2, 3, 7, 8, 14). The numbers between them name
    ''' nothing, and a new kind must keep to whatever code its counterpart uses.
    ''' </summary>
    Friend Enum eObjectKind
        LINE = 1
        POINT = 2
        CIRCLE = 3
        TEXT = 7
        ARC = 8
        SYMBOLREF = 14
    End Enum

    Friend Enum UpperLength
        NO_WAISTLINE = 0
        WAIST_LENGTH = 1
        BRALETTE_LENGTH = 2
        POLOMINI_LENGTH = 3
    End Enum

    ''' <summary>
    ''' The numbers 8 and 9 are skipped between ShirtStyle and BraStyle. Visual Basic names ignore
    ''' case, so a new type must differ from GarmentType, eGarmentTypes and the others by more than
    ''' capitalisation.
    ''' </summary>
    Friend Enum GarmentTypes
        SkirtStyle = 0
        BoyShortStyle = 1
        PantStyle = 2
        JumpsuitStyle = 3
        BathRobe = 4
        DressStyle = 5
        BlouseStyle = 6
        ShirtStyle = 7
        BraStyle = 10
        PantyStyle = 11
        LeotardStyle = 12
    End Enum

    ''' <summary>
    ''' ClosureType, Closure and eLClosure all number none as 0 and back zipper as 1, so a value
    ''' cast between them keeps its meaning.
    ''' </summary>
    Friend Enum ClosureType
        NO_CLOSURE = 0
        BACK_ZIPPER = 1
    End Enum

    Friend Enum CollarStyleType
        NO_COLLAR = 0
        FRENCH_BABY = 1
        JEWEL = 2
        MANDARIN = 3
        PANEL = 4
        PLAIN_BAND = 5
        PETER_PAN = 6
        SHAPED_BAND_HIGH = 7
        SHAPED_BAND_LOW = 8
    End Enum

    Friend Enum gEnumHemLineTreatment
        None = 0
    End Enum

    Friend Enum Closure
        CNone = 0
        CBackZipper = 1
    End Enum

    ''' <summary>
    ''' enmDepartment, enBodyType and enumBodyType all number women 0, men 1 and children 2, so
    ''' casting between them keeps the meaning.
    ''' </summary>
    Friend Enum enmDepartment
        Womenswear = 0
        Menswear = 1
        Childrenswear = 2
    End Enum

    ''' <summary>
    ''' The values 14 and 16 to 18 follow the shared garment numbering: 2, 4, 5, 6 and 9 here equal
    ''' Blouse, Jacket, Jumpsuit, Pants and Accessories in VELSANIAEnum.
    ''' </summary>
    Friend Enum CYVERAEnum
        Accessories = 9
        Shirt = 2
        Jacket = 4
        Jumpsuit = 5
        Pants = 6
        HistoricShirts = 14
        HistoricFoundations = 16
        HistoricJackets = 17
        HistoricPants = 18
    End Enum

    Friend Enum BackNecklineStyle
        JEWEL_SCOOP = 0
        FRENCH = 1
        SQUARENeck = 2
        STRAIGHT = 3
        RAPNeck = 4
        DEEP_SQUARE = 5
    End Enum

    Friend Enum gEnumDressULength
        Mini = 0
        Knee = 1
        Tea = 2
        Hip = 3
    End Enum

    ''' <summary>
    ''' Only NO_CLOSURE (0) and SIDE_ZIPPER (5) have the same number in CloseOpen_Renamed.
    ''' BUTTON_PLACKET is 1 here and 3 there.
    ''' </summary>
    Friend Enum CloseOpen
        NO_CLOSURE = 0
        BUTTON_PLACKET = 1
        TIE_STRIP = 2
        HOOK_EYE = 3
        RAP = 4
        SIDE_ZIPPER = 5
    End Enum

    Friend Enum enumBDarts
        eNone = 0
        eShoulder = 1
    End Enum

    ''' <summary>
    ''' The order is reversed from WaistFitType. eWaistFit.Fitted is 1, and cast to WaistFitType
    ''' that 1 reads as UNFITTED, so converting needs a mapping rather than a cast.
    ''' </summary>
    Friend Enum eWaistFit
        Unfitted = 0
        Fitted = 1
    End Enum

    ''' <summary>
    ''' None at 0 is the default, so an unset sleeve field means no sleeve.
    ''' </summary>
    Friend Enum eSleeveStyle
        None = 0
        Straight = 1
        Dolman = 2
        Raglan = 3
        Kimono = 4
    End Enum

    ''' <summary>
    ''' The codes are explicit and declared out of order. Sorted, they are 18, 26, 37, 38, 41, 44
    ''' and 47. There is no 0, so an unset field of this type names no line type.
    ''' </summary>
    Friend Enum ENUM_LineType
        DOTLINE = 18
        ABLINE = 38
        ALINE = 41
        GUIDELINE = 44
        FASTLINE = 47
        SOLIDLINE = 37
        DASHLINE = 26
    End Enum

    Friend Enum CameoStyleType
        CLASSIC = 0
    End Enum

    Friend Enum enumShawlType
        catRoundShawl = 0
        catWingShawl = 1
        catNotchShawl = 2
    End Enum

    Friend Enum enumNotchShape
        catVshape = 0
        catSquareShape = 1
        catRoundShape = 2
    End Enum

    Friend Enum enBodyType
        Woman = 0
        Man = 1
        Children = 2
    End Enum

    ''' <summary>
    ''' ButtonPlacket is 2 here but BUTTON_PLACKET is 1 in CloseOpen, so the two closure enums are
    ''' not interchangeable by number.
    ''' </summary>
    Friend Enum eUClosure
        None = 0
        SingleBreasted = 1
        ButtonPlacket = 2
    End Enum

    Friend Enum GalleryItemSleeve
        AngledShort = 0
        AngledThreeQtr = 1
        AngledLong = 2
        OffShld_LC = 3
        Strapless = 4
        DropShoulder = 5
    End Enum

    Friend Enum gEnumJumpsuitULength
        Legs = 0
        Shorty = 1
        Full = 2
        SummerAction = 3
    End Enum

    Friend Enum eLClosure
        None = 0
        BackZipper = 1
    End Enum

    Friend Enum YokeSeamType
        ARMHOLE = 0
        STRAIGHT_ACROSS = 1
        CURVED_ACROSS = 2
        POINTED_ACROSS = 3
        WAVE_ACROSS = 4
    End Enum

    ''' <summary>
    ''' FITTED is 0 and therefore the default here, while eWaistFit defaults to Unfitted.
    ''' </summary>
    Friend Enum WaistFitType
        FITTED = 0
        UNFITTED = 1
    End Enum

    Friend Enum PocketOptions
        NO_POCKET = 0
    End Enum

    Friend Enum gEnumLYoke
        Straight = 0
        YokedCFStraight = 1
        YokedCFPanel = 2
    End Enum

    ''' <summary>
    ''' Only 1 and 3 are named. An unset field holds 0 and a stored 2 also names nothing, so both
    ''' fall outside any comparison with these members.
    ''' </summary>
    Friend Enum eLWaist
        Waistband = 1
        FullElastic = 3
    End Enum

    Friend Enum WaistStyleType
        STRAIGHT = 0
    End Enum

    Friend Enum PantStyleType
        SLIM_TROUSER = 0
    End Enum

    Friend Enum FlapTypes
        NO_FLAP = 0
    End Enum

    Friend Enum ArmholeType
        SET_IN = 0
        GATHERED_TANK = 1
    End Enum

    Friend Enum gEnumTopsCB
        LapAndZip = 0
        Zip = 1
    End Enum

    Friend Enum gEnumPantsLegStyle
        SlimCut = 0
        FlaredPivotSeam = 1
        PantSkirt = 2
    End Enum

    Friend Enum enumYokeSeam
        eSCurve = 0
        eSquare = 1
        eSweep = 2
    End Enum

    ''' <summary>
    ''' The only member is 1, so the default 0 is unnamed.
    ''' </summary>
    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum enumBodyType
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum eLegStyle
        SlimCut = 0
        Straight = 1
        Tapered = 2
    End Enum

    ''' <summary>
    ''' Coat 4 and Top 2 carry the same numbers as Jacket and Blouse in GarTypes. This name differs
    ''' from eGarmentTypes only by the final s.
    ''' </summary>
    Friend Enum eGarmentType
        Coat = 4
        Top = 2
    End Enum

    Friend Enum eBClosure
        None = 0
    End Enum

    ''' <summary>
    ''' Set_In is 0 as in ArmholeType, but 1 is Mod_T_Round here and GATHERED_TANK there.
    ''' </summary>
    Friend Enum eArmholeType
        Set_In = 0
        Mod_T_Round = 1
        KibaHole = 2
    End Enum

    Friend Enum SleeveType
        NO_SLEEVE = 0
    End Enum

    Friend Enum PantLength
        HIP = 0
    End Enum

    Friend Enum LowerWaistline
        WB = 0
        CASING = 1
    End Enum

    Friend Enum LowerStyle
        NO_SKIRT = 0
        CLASSIC = 1
    End Enum

    Friend Enum LowerDartOption
        NO_DARTS = 0
        WB_SIDE = 1
    End Enum

    Friend Enum LeotardLegStyleType
        HIP_CUT = 0
    End Enum

    Friend Enum HemShapeType
        STRAIGHT = 0
        POINTED = 1
    End Enum

    Friend Enum GodetStyleType
        TRIANGLE = 0
    End Enum

    Friend Enum GarmentElementIndex
        Misses = 0
        Petite = 1
        Teen = 2
    End Enum

    Friend Enum GalleryItemHemline
        HemTreatments = 0
        Single2Pc = 1
    End Enum

    Friend Enum gEnumPantsHemline
        None = 0
        Shorts = 1
    End Enum

    Friend Enum enumNecklineF
        eScoop = 0
        eSquare = 1
    End Enum

    ''' <summary>
    ''' The members take gt garment codes rather than counting from 0. The brackets let the keyword
    ''' Default serve as a member name.
    ''' </summary>
    Friend Enum enumGarmentWType
        Formal = gtSkirt
        [Default] = gtPants
    End Enum

    Friend Enum enumCollarStyleLine
        catConventional = 0
        catWingTip = 1
    End Enum

    Friend Enum eUnits
        Inches = 0
        Metric = 1
    End Enum

    Friend Enum ePantLenOption
        Pant = 0
    End Enum

    ''' <summary>
    ''' The values start at 1, so the default 0 names no message type.
    ''' </summary>
    Friend Enum eMessageType
        Information = 1
        ExclamationGeneral = 2
    End Enum

    Friend Enum eHemlineSweep
        Straight = 0
        Flared = 1
    End Enum

    Friend Enum eHemShape
        Straight = 0
        VCenter = 1
    End Enum

    Friend Enum TrainTypes
        NO_TRAIN = 0
        NERAC_TRAIN = 1
    End Enum

    Friend Enum StrapStyleType
        STRAIGHT_STRAP = 0
    End Enum

    Friend Enum SleeveSeamType
        TAPERED = 0
    End Enum

    Friend Enum SleeveHemType
        STRAIGHT = 0
    End Enum

    Friend Enum SkirtLength
        TO_KNEE = 0
    End Enum

    ''' <summary>
    ''' TO_KNEE at 0 is the default, and TO_WAIST is the only other choice. SkirtLength has only
    ''' TO_KNEE.
    ''' </summary>
    Friend Enum SheathLength
        TO_KNEE = 0
        TO_WAIST = 1
    End Enum

    Friend Enum Seam
        CNoSeam = 0
    End Enum

    Friend Enum GalleryItemSkirtShape
        Pleated = 0
        Gathered = 1
    End Enum

    Friend Enum Fullness
        CStandard = 0
    End Enum

    Friend Enum DartShapeType
        STRAIGHT = 0
    End Enum

    Friend Enum CuffTypes
        NO_CUFF = 0
    End Enum

    Friend Enum CollarStyleLineType
        STRAIGHT = 0
    End Enum

    Friend Enum BodiceStyleType
        CLASSIC = 0
    End Enum

    Friend Enum BackStyleType
        STRAIGHT = 0
    End Enum

    Friend Enum gEnumWaistFit
        IntoWaist = 0
    End Enum

    Friend Enum gEnumPantsLength
        Pant = 0
    End Enum

    Friend Enum gEnumLPocket
        No = 0
    End Enum

    Friend Enum gEnumJumpsuitLength
        Gathered = 0
    End Enum

    Friend Enum gEnumInsetPleats
        Panel = 0
    End Enum

    Friend Enum gEnumHemLineSweepDress
        TitleLine = 0
    End Enum

    Friend Enum gEnumCustomLeotardLegs
        Traditional = 0
    End Enum

    Friend Enum enumPeplumStyle
        catSplitPeplum = 0
    End Enum

    Friend Enum enumHemShape
        catsubVHem = 0
    End Enum

    Friend Enum enumGarmentType
        eSkirt = 0
    End Enum

    Friend Enum eYokeStyle
        Straight = 0
    End Enum

    Friend Enum eYokeSeam
        Armhole = 0
    End Enum

    Friend Enum eUYoke
        None = 0
    End Enum

    Friend Enum eULength
        None = 0
    End Enum

    Friend Enum eStyleline
        StraightCut = 0
    End Enum

    Friend Enum eStrapStyle
        Straight = 0
    End Enum

    Friend Enum eSleeveSeam
        Tapered = 0
    End Enum

    Friend Enum eSleevePleat
        Vertical = 0
    End Enum

    Friend Enum eSleevePlacket
        None = 0
    End Enum

    Friend Enum eSleeveLenOption
        Wrist = 0
    End Enum

    Friend Enum eSleeveHemShape
        Straight = 0
    End Enum

    Friend Enum eSleeveGodetStyle
        Triangle = 0
    End Enum

    Friend Enum eSleeveCuff
        None = 0
    End Enum

    Friend Enum eSkirtWrapShape
        Straight = 0
    End Enum

    Friend Enum eSkirtFlounce
        Circular = 0
    End Enum

    ''' <summary>
    ''' The brackets let the keyword Short serve as a member name. Its value is 0 and is the
    ''' default.
    ''' </summary>
    Friend Enum eSheathLenOption
        [Short] = 0
    End Enum

    Friend Enum eShawlType
        Standard = 0
    End Enum

    Friend Enum eRaglanStyle
        OnePiece = 0
    End Enum

    Friend Enum ePeplumStyle
        Straight = 0
    End Enum

    Friend Enum eNumTiers
        Three = 0
    End Enum

    Friend Enum eNumGores
        Six = 0
    End Enum

    Friend Enum eNotchShape
        Straight = 0
    End Enum

    Friend Enum eMidriffStyle
        Straight = 0
    End Enum

    Friend Enum eLining
        FacingsOnly = 0
    End Enum

    Friend Enum eLapelStyle
        Traditional = 0
    End Enum

    Friend Enum eLapelShape
        Straight = 0
    End Enum

    Friend Enum eLYoke
        None = 0
    End Enum

    Friend Enum eLPocket
        None = 0
    End Enum

    Friend Enum eLPHemline
        None = 0
    End Enum

    Friend Enum eKimonoStyle
        Rounded = 0
    End Enum

    Friend Enum eInsetPleats
        SidePiece = 0
    End Enum

    Friend Enum eHemlineTreatment
        None = 0
    End Enum

    Friend Enum eGodetStyle
        Triangle = 0
    End Enum

    ''' <summary>
    ''' Jewel at 0 lines up with JEWEL_SCOOP at 0 in FrontNecklineStyle, and the two agree on the
    ''' default.
    ''' </summary>
    Friend Enum eFNeckline
        Jewel = 0
    End Enum

    Friend Enum eFDartShape
        Straight = 0
    End Enum

    Friend Enum eCurrentTool
        None = 0
    End Enum

    Friend Enum eCrotchCut
        SlackCut = 0
    End Enum

    Friend Enum eCollarStyleLine
        Straight = 0
    End Enum

    Friend Enum eCollarStyle
        None = 0
    End Enum

    Friend Enum eCollarRollType
        Roll = 0
    End Enum

    Friend Enum eCbBackStyle
        Straight = 0
    End Enum

    Friend Enum eCasingStyle
        Plain = 0
    End Enum

    ''' <summary>
    ''' Jewel at 0 lines up with JEWEL_SCOOP at 0 in BackNecklineStyle.
    ''' </summary>
    Friend Enum eBNeckline
        Jewel = 0
    End Enum

    Friend Enum eBDartShape
        Straight = 0
    End Enum

    Friend Enum YokeStyleType
        STRAIGHT = 0
    End Enum

    Friend Enum WrapShapeType
        STRAIGHT = 0
    End Enum

    Friend Enum UpperYokeType
        NO_YOKE = 0
    End Enum

    ''' <summary>
    ''' Each underwire bra enum names only its 0 choice, so an unset field and the one named style
    ''' are the same value.
    ''' </summary>
    Friend Enum UnderwireBraNumCupSeamsType
        TWO_PIECE_CUP = 0
    End Enum

    Friend Enum UnderwireBraLowerBandType
        FULL_BAND = 0
    End Enum

    Friend Enum UnderwireBraCupSeamType
        HORIZONTAL_CUP_CUT = 0
    End Enum

    Friend Enum UnderwireBraClosureType
        BACK_HOOKS = 0
    End Enum

    Friend Enum TrainWaistType
        FITTED_TRAIN = 0
    End Enum

    Friend Enum TrainHemlineType
        STRAIGHT = 0
    End Enum

    Friend Enum Stylelines
        STRAIGHT = 0
    End Enum

    Friend Enum SleevePleatType
        VERTICAL = 0
    End Enum

    Friend Enum SleevePlacketTypes
        NO_PLACKET = 0
    End Enum

    Friend Enum SkirtFlounceType
        CIRCULAR = 0
    End Enum

    Friend Enum ShawlTypes
        STANDARD = 0
    End Enum

    Friend Enum RaglanStyle_Renamed
        ONE_PIECE = 0
    End Enum

    Friend Enum PeplumStyleType
        STRAIGHT = 0
    End Enum

    Friend Enum PantyStyleType
        BRIEFS = 0
    End Enum

    Friend Enum PantHemType
        None = 0
    End Enum

    Friend Enum NumTiersType
        THREE_TIER = 0
    End Enum

    Friend Enum NumGoresType
        SIX_GORE = 0
    End Enum

    Friend Enum NotchShapeType
        STRAIGHT = 0
    End Enum

    Friend Enum MidriffStyleType
        STRAIGHT = 0
    End Enum

    Friend Enum LowerYokeType
        STRAIGHT = 0
    End Enum

    Friend Enum LiningType
        FACINGS = 0
    End Enum

    Friend Enum LapelStyleType
        TRADITIONAL = 0
    End Enum

    Friend Enum LapelShapeType
        STRAIGHT = 0
    End Enum

    Friend Enum KimonoStyleType
        Rounded = 0
    End Enum

    Friend Enum InsetPleatsType
        SIDE_PANEL = 0
    End Enum

    Friend Enum HemlineType
        NONE = 0
    End Enum

    Friend Enum HemlineSweepType
        STRAIGHT = 0
    End Enum

    Friend Enum GalleryItemNeckline
        LayView = 0
    End Enum

    Friend Enum GalleryItemGored
        GoredA = 0
    End Enum

    Friend Enum DartStyleType
        DARTS = 0
    End Enum

    Friend Enum CrotchCutType
        SLACK = 0
    End Enum

    Friend Enum CollarRollTypeType
        ROLL_COLLAR = 0
    End Enum

    Friend Enum CasingStyleType
        CASING = 0
    End Enum

    Friend Enum BraUpperCupStyleType
        FULL_CUP = 0
    End Enum

    ''' <summary>
    ''' As with most single-member enums here, the only named value is 0, which every unset field of
    ''' this type already holds.
    ''' </summary>
    Friend Enum BraBackStyleType
        SOFTCUP = 0
    End Enum

End Module
