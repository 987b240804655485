Partial Module modEnumerations

    ' CustomBox styles: 1 OK only, 2 Yes/No, 3 Yes/No/Cancel.
    Friend Enum eMsgBoxStyle
        eOk = 1
        eYesNo = 2
    End Enum

    Friend Enum eMB
        OKOnly = 1
        YESNOCancel = 3
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum eMessage
        Informational = 1
    End Enum

    ' CustomBox returns the Tag of the button pressed: 0 OK, 1 No, 2 Yes, 3 Cancel.
    Friend Enum eResponse
        eYes = 2
    End Enum

    Friend Enum eDR
        Yes = 2
    End Enum

    ' udtShow.ShowView of the layout list: the date range choice opens frmFilter.
    Friend Enum eShowView
        Dates = 2
    End Enum

    ' udtGlobal.ModuleType for GetPatternFilePath: graded nests and layouts.
    Friend Enum ModuleOption
        GRD = 4
    End Enum

    Friend Enum eCallType
        LYT = ModType.glLYT
    End Enum

    ' Layers of the layout drawing (DrawRectangle draws the fabric on 46; the pieces lie on 16).
    Friend Enum Layers
        FabricRectangle = 46
        LayoutData = 19
        SpreadIcons1 = 20
        Stripes = 41
    End Enum

    Friend Enum LYT_LAYERS
        layRulersCirclesLines = 46
        layCornerText = 19
        layFoldline = 20
        layStripes = 41
    End Enum

    ' udtGlobal.iUnits: 1 is metric.
    Friend Enum UnitsConstants
        Standard = 0
        Metric = 1
    End Enum

    ' glCurrUserTool values of the "Select All by" tools; 0 is no tool.
    Friend Enum enCmOptions
        ctSelect = 1
        ctSelectByStyle = 2
        ctSelectByClient = 3
    End Enum

    ' XData slot of a placed piece that holds its size index.
    Friend Enum enItemData
        dxPartNbr = 4
    End Enum

End Module
