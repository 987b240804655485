' Holds program-wide state shared across modules: file paths, option flags, counters, scratch
' points and arrays, and the CAD control that the wrappers in modFunctionCalls act on. Field
' initializers run in declaration order before the module is first used. That order makes
' gsSystemPath, taken from the application directory, ready before the help and reprint paths that
' append to it. Fields without initializers start at their type default, so arrays declared with
' empty parentheses are Nothing, and gActiveCAD is Nothing until something assigns it.
Imports CADEngine.NET
Module modGlobals

    ''' <summary>
    ''' This field must stay above every field that concatenates it. If it were moved below them,
    ''' those paths would be built from Nothing and would start with a bare backslash.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    ''' <summary>
    ''' Members are numbered from 1, so an Integer left at its default of 0 matches no member.
    ''' </summary>
    Public Enum ModType
        glPDS = 1
        glMTF = 2
        glGRD = 3
        glVELROVEX = 4
        glCYVERA = 5
        glVELSANIA = 6
        glBLB = 7
        glFENTEVEX = 8
        glBRITELOR = 9
        glLYT = 10
        glFG = 11
    End Enum
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\Measure.htm"
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm"

    Friend gsStylesData As String = ""
    Friend gsLibStylesData As String = ""
    Friend gsGradingData As String = ""
    Friend gsSpecsData As String = ""
    Friend gsMaterialsData As String = ""
    Friend gsSpecTemplatesData As String = ""

    Friend gsChartsExt As String = ".sdf"

    Friend gsFormFlag As String = "'"
    Friend gsPrevFormLoadedFlag As String = ""
    Friend gbChartLoadedFlag As Boolean = False
    Friend gbInternetConnection As Boolean = False
    Friend gsReprintPath As String = gsSystemPath & "\Contents\Reprints\MTF\"
    Friend gsReportDocSave As String = ""
    Friend gsReportDocLoad As String = ""
    Friend gbLandscapeMode As Boolean = False
    Friend gbShowBorders As Boolean = False

    Friend gbShowMovies As Boolean = False

    Friend giPatternType As Integer = 0
    Friend glEWidth As Integer = 0

    Friend gbShowDocker As Boolean = False
    Friend giUndoLevel As Integer = 0
    Friend giRuleNum As Integer = 0

    Friend glCurrZoomTool As Long = 0
    Friend glPrevUserTool As Long = 0
    ''' <summary>
    ''' An upper bound of 25 gives 26 slots, indexes 0 through 25.
    ''' </summary>
    Friend glPrevUndoTool(25) As Long
    Friend gbSelectFlag As Boolean = False
    Friend giClickCount As Integer = 0
    Friend gbDockerSelect As Boolean = False
    Friend gdNTDist As Double = 0
    Friend gbConstPoints As Boolean = False

    Friend gsHelpFlag As String = ""
    Friend gsSendFlag As String = ""

    Friend gsReportName As String = ""
    Friend gsFooter As String = ""
    ''' <summary>
    ''' Four flags, indexes 0 through 3.
    ''' </summary>
    Friend gbUpdateMeasPhoto(3) As Boolean

    ''' <summary>
    ''' Each of these two arrays has eleven entries, indexes 0 through 10.
    ''' </summary>
    Friend gsClientNames(10) As String
    Friend gsPatternLabels(10) As String

    ''' <summary>
    ''' These three tables share the same bounds, 11 by 11, which gives 121 cells each with indexes
    ''' 0 to 10 on both axes.
    ''' </summary>
    Friend giPointsDone(10, 10) As Integer
    Friend gdPointXArray(10, 10) As Double
    Friend gdPointYArray(10, 10) As Double

    ''' <summary>
    ''' DEG2RAD is called once, during module initialization, with whatever fields declared above
    ''' already set.
    ''' </summary>
    Friend gdRAngle As Double = DEG2RAD(90)

    ''' <summary>
    ''' Each of these two arrays holds 21 values, indexes 0 through 20.
    ''' </summary>
    Friend ClientValues(20) As Double
    Friend BaseValues(20) As Double

    Friend gbReleaseMode As Boolean = False

    Friend gsSettingText As String = ""
    Friend giSettingsTab As Integer = 0
    ''' <summary>
    ''' These arrays are unsized and stay Nothing until a ReDim gives them bounds, so indexing them
    ''' before then throws.
    ''' </summary>
    Friend ClientX() As Double
    Friend ClientY() As Double
    Friend BaseX() As Double
    Friend BaseY() As Double
    Friend gdpP1 As Point2d
    Friend gTempEHandles() As Long
    Friend gsCmdLine As String
    Friend gbPrintImages As Boolean
    Friend gbShowAllMeasuresEntries As Boolean
    Friend giGlossaryStepCounter As Integer
    Friend giOptClickedFlag As Integer
    Friend giSideFlag As Integer
    Friend giTagFrameFlag As Integer
    Friend giNextFlag As Integer
    Friend gbAttach As Boolean
    Friend gbNext As Boolean
    Friend gbSkip As Boolean
    Friend gbGrade As Boolean
    Friend gbLabels As Boolean
    Friend gsSaveFile As String
    Friend gbDeleteCharts As Boolean
    Friend gsBaseSizeName As String
    Friend giClientCount As Integer
    Friend giBatchType As Integer
    Friend gbAddLabels As Boolean
    Friend giClientCounter As Integer
    Friend gbUseLineTypes As Boolean
    Public gbPatternSelected() As Boolean
    Public gbClientNameFlag As Boolean
    Friend giLabelCount As Integer
    Friend gbIncludePieceNames As Boolean
    Friend gdpP0 As Point2d
    Friend glToolID As Long
    Friend glCurrUserTool As Long

    Friend giEditPieceNum As Integer
    Friend sTextString() As String
    Friend giNumPoints As Integer
    Friend giEntityCount As Integer
    Friend giPointCounter As Integer

    Friend glTempHandle() As Long
    Friend glTempEHandles() As Long
    Friend glSelectedHandles() As Long
    Friend giNumTextObjects As Integer
    Friend SidePanelFlag As Integer
    Friend giTagFlag As Integer
    Friend glChangeTags() As Long

    Friend giTagsSaved As Integer
    Friend giOpenSaved As Integer
    Friend glPieceTags() As Long
    Friend giMeasureType As Integer
    ''' <summary>
    ''' PtIntersect takes a parameter with this same name, which hides this field inside that
    ''' function, so callers must pass the point explicitly.
    ''' </summary>
    Friend gdpFirstPoint As Point2d
    Friend XCoor() As Double
    Friend YCoor() As Double
    ''' <summary>
    ''' GetEntityExtentsBP has ByRef parameters with these names, which hide these fields inside it.
    ''' The fields are filled only when a caller passes them in as arguments.
    ''' </summary>
    Friend dpMin As Point2d
    Friend dpMax As Point2d
    Friend glEntityType As Long
    Friend PlacePoint As Point2d
    Friend glRuleNum As Integer
    Friend giPointCountFlag As Integer
    Friend giChangeTagFlag As Integer
    Friend giNewRuleNum As Integer

    Friend glWindowState As Integer

    Friend intMsgReturn As Integer
    Friend gbShowAllFiles As Boolean
    Friend gbShowAllStyles As Boolean
    Friend gbShowTagsDone As Boolean
    Friend gbShowNoTagsDone As Boolean
    Friend gbShowHelp As Boolean

    Friend giMeasIndex As Integer

    Friend gbCalcMeasures As Boolean
    ''' <summary>
    ''' GetArcDataBP reads the arc handle from this field rather than from a parameter, so it must
    ''' be set before that sub is called.
    ''' </summary>
    Friend glEHandle0 As Long
    Friend gsErrMsg As String
    Friend glEHandle As Long
    Friend giPieceCounter As Integer
    Friend gsFileExt As String
    Friend gsFilePath As String
    Friend giPieceIndexDeleted As Integer
    Friend giPrevPieceNum As Integer
    Friend gsOldStyleNum As String
    Friend gsNewStyleNum As String
    Friend giChangeTagsDone As Integer
    Friend gbApply As Boolean
    Friend gbChange As Boolean
    Friend gbDelete As Boolean
    Friend gbSave As Boolean
    Friend giNumPiecesAdded As Integer

    ''' <summary>
    ''' This is the target of every gActiveCAD wrapper in modFunctionCalls. It stays Nothing until
    ''' assigned, and those wrappers throw if it is still Nothing when they run.
    ''' </summary>
    Friend gActiveCAD As CADControl

    Friend giShowStylesFlag As Integer
    Friend gsShowSeason As String
    Friend giWelcomeFlag As Integer
    Friend gdShowTo As Date
    Friend gdShowFrom As Date
    Friend gbRetailMode As Boolean
    Friend giFormFlag As Integer

End Module
