''' <summary>
''' Enumerations and constants of the grading program. Values follow the numbers the code writes
''' beside them: GradeMethod 1 MGR, 2 CALRAFEN, 3 PGR; BodyType 0 Women, 1 Men, 2 Children;
''' GradingType 1 base, 2 tagged, 3 rules attached, 4 graded nest; CustomBox 1 OK only, 2 Yes/No
''' (answer 2 = Yes); CAD entity kinds 1 line, 2 point, 3 circle, 7 text, 8 arc, 14 symbol.
''' </summary>
Module modEnumerations

    Friend Enum eGradeMethod
        ePointGrade = 1         'MGR size tables
        eCategoryGrade = 2      'CALRAFEN rule tables
        ePatternGrade = 3       'PGR point grading
        gdeGradeRule = 1        'tags (MGR)
        gdeCoordinates = 2      'coordinate rules (CALRAFEN)
    End Enum

    Friend Enum eBodyType
        Woman = 0
        eMen = 1
        eChildren = 2
        bdyMen = 1
        bdyChildren = 2
    End Enum

    ' udtGlobal.BodyType as 010_TorreVan's pattern drafts name it
    Friend Enum BodyTypes
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum eUnits
        Inch = 0
        CM = 1
    End Enum

    Friend Enum udtUnitTypes
        IMPERIAL = 0
        METRIC = 1
    End Enum

    ' Keys of the MGR increment lists; they match the CALRAFEN lists keyed on BodyType 2 and iUnits 0/1.
    Friend Enum ENUM_UNITS
        CENTIMETER = 0
        MILLIMETER = 1
    End Enum

    Friend Enum ENUM_GLOBALS
        WOMENS_TYPICAL = 2
    End Enum

    Friend Enum CustomBoxStyle
        OKOnlyStyle = 1
        YesNoStyle = 2
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum eMsgBoxBtn
        boskOnly = 1
        boskNO = 2
    End Enum

    Friend Enum udtMessageFlags
        MB_OK = 1
    End Enum

    ''' <summary>
    ''' CustomBox answer for the Yes button (btn2).
    ''' </summary>
    Friend Const gCustomBoxYes As Integer = 2

    Friend Enum GradingTypes
        gtBase = 1
        gtTags = 2
        gtRules = 3
        gtOpus = 4      'graded nest
    End Enum
    Friend Const GradingTypeBasePattern As Integer = 1
    Friend Const GradingTypeGradedNest As Integer = 4

    ''' <summary>
    ''' CAD entity kinds as GetKind returns them, by the number of points the rule code takes from each.
    ''' </summary>
    Friend Enum eCadEntityType
        BAALINE = 1
        BAAPOINTE = 2
        BAAPOINT = 3
        BAATEXT = 7
        BAAPOINTS = 8
        BAANOTE = 14
    End Enum

    Friend Enum eCadLayers
        _calrafenLayerPointRules = 45   'circles round the point being ruled
        _calrafenLayerRuleModifies = 47 'rule number text
    End Enum

    'XData slots and values
    Friend Const gXDATAInfoType As Integer = 0          'piece index + 10
    Friend Const gXDATAGradingInfoType As Integer = 5   'line type flag
    Friend Const gXDATAGradingLine As Integer = 2       'grade reference line
    Friend Const XIndex0 As Integer = 0                 'XData slots 0 to 3
    Friend Const XIndex1 As Integer = 1
    Friend Const XIndex2 As Integer = 2
    Friend Const XIndex3 As Integer = 3
    Friend Const objText As Integer = 7                 'GetKind of a text
    'layers of the grain line, the point circle and the rule/tag numbers
    Friend Const lyGrainline As Integer = 7
    Friend Const lyCircle As Integer = 45
    Friend Const lyRules As Integer = 47
    'CustomBox style and answer as the change screens name them
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgYes As Integer = 2
    Friend Const objSymbols As Integer = 14             'GetKind of a symbol insert
    'point indexes for GetPointBP
    Friend Const ipP0 As Integer = 0
    Friend Const ipP1 As Integer = 1

    Friend Enum eShowView
        svAll = 0
        svDateRange = 1
    End Enum

    Friend Enum eShowStyles
        stsAll = 0
    End Enum

    Friend Enum eStylesFlag
        eAll = 0
    End Enum

    'Dart slots of udtRuleTable.DartTypes, in the order of chkDarts0-6
    Friend Enum EnumDartTypes
        eShoulder = 0
        eSideseam = 1
        eCenterBack = 2
        eNeckline = 3
        eArmscye = 4
        eWaistLine = 5
        eWaistLine2 = 6
    End Enum

    Friend Enum eDart
        cgshoulder = 0
        cgside = 1
        cgdisc = 2
        cgneck = 3
        cgarmscye = 4
        cgwaist = 5
        cgwaistprinc = 6
    End Enum

    Friend Enum DartTypesCM
        Shoulder = 0
        Side = 1
        Center = 2
        Neck = 3
        Armscye = 4
        Waist = 5
        Hem = 6
    End Enum

    Friend Enum eDartPosition
        LowerFront = 6
    End Enum

    'User tool numbers (glCurrUserTool) that the docker panels name
    Friend Const TEXT_CHANGE_TOOL = 1048
    Friend Const COPY_TOOL = 2035
    Friend Const NOTCHES_TOOL = 2150
    Friend Const ONE_FOOT_TOOL = 2160
    Friend Const ROTATE_TOOL = 2190
    Friend Const SCALE_TOOL = 2229
    Friend Const RUBBERB_TOOL = 2241
    Friend Const TAPE_MEASURE_TOOL = 2242

    ' udtGlobal.iUnits as the docker panels name it: 0 = inches, 1 = centimeters
    Friend Enum GarmentChartsUnitsMeasure
        Standard = 0
        Metric = 1
    End Enum

    'CAD engine menu commands that frmRules ignores
    Friend Const cmMenuFile As Long = 1000
    Friend Const cmCloseDoc As Long = 1001

    ''' <summary>
    ''' Tool and command codes as glCurrUserTool carries them (frmEdit and frmPrint set the same numbers),
    ''' and entity kinds and layers where the code compares GetKind or GetLayer with them.
    ''' </summary>
    Friend Enum udtToolTypes
        USER_TOOL_0 = 0
        INPUT_POINT = 1
        'entity kinds
        LINE = 1
        POINT = 2
        CIRCLE = 3
        TEXT = 7
        ARC = 8
        SYMBOL_REFERENCE = 14
        SPLINE_CUBIC = 102
        'layers
        CUT_LINE = 1
        NOTCH = 4
        GRADE_LINE = 5
        MIRROR_LINE = 6
        GRAIN = 7
        INTERNAL_LINE = 8
        CUT_OUT = 11
        DRILL_HOLE = 13
        SEW_LINE = 14
        TEXT_LABEL = 15
        DART = 40
        FOLD_LINE = 49
        T_NOTCH = 80
        CASTLE_NOTCH = 81
        CHECK_NOTCH = 82
        U_NOTCH = 83
        'commands
        DIMENSION = 1066
        DIMENSION_ANGULAR = 1068
        XTD_TEXT = 1048
        XTD_ARC = 2004
        XTD_AUTO_DIMENSION = 2020
        XTD_DISTANCE = 2030
        XTD_CONSTRUCTION_POINTS = 2034
        XTD_COPY = 2035
        XTD_GRID = 2050
        XTD_SNAP = 2054
        XTD_EXPLODE_BLOCK = 2101
        TRIM = 2110
        XTD_LINE = 2120
        XTD_MEASURE = 2130
        XTD_MIRROR = 2133
        XTD_MOVE_RELATIVE = 2135
        XTD_ORTHO = 2136
        REDO = 2161
        UNDO = 2163
        UNDO_CLEAR = 2164
        XTD_ROTATE_BY_ANGLE = 2190
        XTD_ROTATE = 2194
        XTD_NOTCHES = 2242
        ZOOM_ALL = 2270
        ZOOM_IN = 2271
        ZOOM_OUT = 2272
        ZOOM_WINDOW = 2273
        ZOOM_PREVIOUS = 2274
        ZOOM_SELECTED = 2277
    End Enum

    Friend Enum udtCAMEOCustomTools
        UTL_OPEN_DOCUMENT = 2005
        UTL_ERASE_SELECTED = 2070
        UTL_PROPERTIES = 2080
        UTL_LAYERS = 2081
        UTL_FLIP_Y = 2083
        UTL_PRINT = 2086
        UTL_PRINT_PREVIEW = 2087
        UTL_PLOT = 2088
        UTL_FLIP_X = 2089
        UTL_PATTERN_LAYOUT = 2100
        UTL_NOTCH_EDIT = 2111
        UTL_TEXT_EDIT = 2139
        NOTCHES = 2150
        UTL_APPLY = 2160
        UTL_DART_LEG = 2182
        UTL_SELECT_ALL = 2210
        UTL_DESELECT_ALL = 2212
        UTL_DIMENSION = 2220
        UTL_DIMENSION_HORZ = 2221
        UTL_DIMENSION_VERT = 2222
        UTL_SCALE = 2229
        UTL_TEXT = 2241
    End Enum

End Module
