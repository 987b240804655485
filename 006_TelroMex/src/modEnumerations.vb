Option Strict Off
Option Explicit On

''' <summary>
''' Enumerations and constants of the slopers program. Values follow the numbers the code writes into
''' the same fields (udtGlobal.BodyType 0/1/2, iUnits 0 inches / 1 centimetres, WaistFit 1 fitted,
''' ArmholeType 1 set-in, the CAD engine's entity kinds, the reminder numbers of modReminders).
''' </summary>
Module modEnumerations

    Friend Const KEEP_VALUE As Integer = -1
    Friend Const ONE_EIGTH_INCH As Double = 0.125
    ' The garment types the Ease Chart lists: every sloper is drafted as garment type 1.
    Friend ReadOnly giEaseChartGarments As Integer() = {1}
    Friend Const ONE_QTR_INCH As Double = 0.25
    Friend Const ThreeQuarter As Double = 0.75

    ' Bra and strap pieces go on the piece layers of modLayerConstants.
    Friend Const LAYER_PATTERN As Integer = -1
    Friend Const LAYER_UFRONT As Integer = lyUFront
    Friend Const LAYER_UBACK As Integer = lyUBack
    Friend Const LAYER_USFRONT As Integer = lyUSFront
    Friend Const LAYER_USBACK As Integer = lyUSBack
    Friend Const LAYER_UMASTECTOMY As Integer = lyUSSFront
    Friend Const LAYER_UCFRONT As Integer = lyUCFront
    Friend Const LAYER_UCBACK As Integer = lyUCBack
    Friend Const LAYER_STRAPS As Integer = lyUSSBack

    ' Written enumBodyType.cfWomen in modDraw and EnumBodyType.Women in modShowAllPatterns: one type.
    Friend Enum enumBodyType
        cfWomen = 0
        cfMen = 1
        cfChildren = 2
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum BodyType
        Men = 1
        Children = 2
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum BodyTypes
        WOMAN = 0
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum eUnit
        English = 0
        Metric = 1
    End Enum

    ' The women's sloper is garment type 1 like every sloper screen (DrawWomen and ShowForm set 1;
    ' the fit factory defaults give garment types 1, 3 and 5 their ease).
    Friend Enum eGarmentType
        Woman = 1
        Man = 1
        Child = 2
    End Enum

    Friend Enum esWaistFit
        darted = 1
        DartedOpen = 2
        dartedNarrow = 3
    End Enum

    Friend Enum FitType
        Unfitted = 0
        Fitted = 1
    End Enum

    ' Numbers as the code's own literals and sibling 005's armhole routines use them (5 the drop
    ' shoulder in DrawBackArmhole, 3 the one-arc armhole whose cap difference modSleeves zeroes).
    Friend Enum ArmholeType
        Rounded = 0
        DeepScoop = 1
        ShallowScoop = 2
        Halter = 3
        Square = 4
        DropShoulder = 5
    End Enum

    Friend Enum FrontNeckline
        DipNecklineE = 5
    End Enum

    Friend Enum BackNeckline
        DipNecklineE = 5
    End Enum

    ' As the back dart buttons' tags: 3 the armscye dart, whose legs split the upper back armhole.
    Friend Enum BackDarts
        RightBack = 3
        BandO = 2
    End Enum

    Friend Enum GarmentType
        Leotard = 20
    End Enum

    Friend Enum ePatternType
        ePTStraplessCMG = 30
        ePTStraplessSH = 31
    End Enum

    Friend Enum Layers
        LFrontUpper = lyUFront
        LBackupper = lyUBack
    End Enum

    Friend Enum ComponentFlag
        Torso = 1
    End Enum

    Friend Enum FlagsReminders
        UpdateAvailable = 1
        OptionalData = 3
        PrintNoSeamWarning = 4
        PrintRegistration = 5
        PDFDriver = 6
    End Enum

    Friend Enum ReminderStyle
        Style = 1
        YesNo = 2
    End Enum

    Friend Enum ScaleStep
        FullSize = 0
        FitToPage = 1
    End Enum

    ' CAD entity kinds as the engine's GetKind returns them.
    Friend Enum eKind
        Line = 1
        ArcRound = 8
        Spline = 102
    End Enum

    Friend Enum eUserTool
        PointerTool = 0
    End Enum

End Module

Module modUnits
    Friend Enum eUnits
        Fractions = 0
        [Decimal] = 1
    End Enum
End Module

Module modGarmentType
    Friend Enum eGarment
        WomenSloper = 0
        MenSloper = 1
        ' The style of the children's first button (Top, Tag 1) and garment type, as 1 is the men's.
        ChildrenSloper = 1
    End Enum
    Friend Enum eLowGarment
        NoBottom = 0
    End Enum
End Module

Module modComponentType
    Friend Enum eComponent
        NoPiece = 0
        Front = 1
    End Enum
End Module

Module modFlareFlags
    Friend Enum eFlareLength
        HipCut = 1
    End Enum
    Friend Enum eFlareYardage
        Fourty = 40
    End Enum
    Friend Enum eHemShape
        Straight = 1
    End Enum
End Module

Module modNecklineFlag
    Friend Enum eFrontNeckLineFlag
        Jewel = 1
    End Enum
    Friend Enum eBackNecklineFlag
        Jewel = 1
    End Enum
End Module

Module modDartFlags
    Friend Enum eDartFlag
        NoDart = 0
    End Enum
End Module

Module modClosureFlag
    Friend Enum eClosureFlag
        BackZipper = 1
    End Enum
End Module

Module modTorsoLength
    Friend Enum eTorsoLength
        Unfitted = 0
    End Enum
End Module

Module modSleeveSeamFlags
    Friend Enum eSleeveSeamFlag
        Tapered = 1
    End Enum
End Module

Module modSleeveHemShapeFlags
    Friend Enum eSleeveHemShapeFlag
        Straight = 1
    End Enum
End Module

Module modSleeveFlags
    Friend Enum eSleeveFlag
        ShortSlv = 1
    End Enum
End Module

Module modHemlineFlags
    Friend Enum eHemlineFlag
        None = 0
    End Enum
End Module

Module modArmholeFlags
    Friend Enum eArmholeFlag
        [Set] = 1
    End Enum
End Module
