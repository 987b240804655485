''' <summary>
''' Holds the program-wide state that the forms and routines share: two enums, a reference to the
''' active CAD control, many flags and counters, arrays of handles and coordinates, and file paths
''' built from the application folder. Every member is Public and lives at module level, so all code
''' in the project reads and writes one shared copy, and a value persists until some code changes
''' it. Fields with initializers get their values when the module first initializes. The rest start
''' at their type defaults (False, 0 or Nothing), and the unsized arrays stay Nothing until some
''' code ReDims them.
''' </summary>
Module modGlobals

    '******************************************************************************************
    '*                         General Variable declarations                                  *
    '******************************************************************************************
    Enum CurrForm
        ''' <summary>
        ''' These members have no explicit values, so they number from 0 in declaration order:
        ''' CreateSizeTables is 0 and View is 5.
        ''' </summary>
        CreateSizeTables
        AttachTags
        Charts
        SizeRanges
        Grade
        View
    End Enum

    Enum ModType
        ''' <summary>
        ''' Values are explicit and start at 1, so an uninitialized Integer (0) matches no member,
        ''' and reordering these lines does not change any number.
        ''' </summary>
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


    ''' <summary>
    ''' Nothing until some code assigns a control, so any member access before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Public gActiveCAD As CADEngine.NET.CADControl

    Public gbReleaseMode As Boolean = False 'True only when GRD is in Retail Mode. False for Prototyping
    Public gbRetailMode As Boolean
    Public giWelcomeFlag As Integer 'used in frmWelcomeGRD form
    Public gsPassword As String
    ''' <summary>
    ''' Declared without bounds, so it must be ReDimmed before any element is read or written.
    ''' </summary>
    Public gbPatternSelected() As Boolean
    Public gbShowDocker As Boolean = False
    Public giEditSizeLayer As Integer = 0

    Public gbDockerSelect As Boolean = False
    Public gbConstPoints As Boolean = False
    Public gbSelectFlag As Boolean = False

    '******************************************************************************************
    '*                                  CHART DECLARATIONS                                    *
    '******************************************************************************************
    Public gbCopyTableFlag As Boolean = False
    Public gdpP0 As Point2d
    Public gdpP1 As Point2d
    Public gbShowMovies As Boolean = False
    Public gsInputBox As String = "" 'to strore values of PHOTO cell
    Public gsInputBoxLabel As String = ""
    Public glToolID As Long
    Public glCurrZoomTool As Long = 0 'to store the previous zoom tool used
    Public glPrevUserTool As Long = 0 'to store Previous User Tool
    Public glCurrUserTool As Long
    ''' <summary>
    ''' VB array bounds give the upper index, so this holds 26 Longs, indexed 0 to 25.
    ''' </summary>
    Public glPrevUndoTool(25) As Long

    '******************************************************************************************
    '*                                     GRADE DECLARATIONS                                 *
    '******************************************************************************************
    Public gbShowBorders As Boolean = False
    Public giEditPieceNum As Integer
    Public giRuleTableType As Integer = 0
    ''' <summary>
    ''' Starts as a one-character string holding an apostrophe, not an empty string, so a comparison
    ''' with "" is False until the field is reassigned.
    ''' </summary>
    Public gsFormFlag As String = "'"
    Public gsPrevFormLoadedFlag As String = ""
    Public gbChartLoadedFlag As Boolean = False 'to show if chart has been already been loaded from Chart Folder
    Public gbInternetConnection As Boolean = False 'to show if there is an active internet connection
    Public gsHelpFlag As String = "" 'to show that help (F1) is pressed and needs to be extracted from htm file to be shown in RchiTxt
    Public gsSendFlag As String = ""
    Public gsReportName As String = ""
    Public gsFooter As String = ""
    Public gsReportDocSave As String = ""
    Public gsReportDocLoad As String = ""
    Public gbLandscapeMode As Boolean = False 'Sets the report which format to print : True = landscape, False = portrait
    Public giPatternType As Integer = 0
    Public giUndoLevel As Integer = 0 'Switch used in Join Application
    Public sTextString() As String '21 pts + OK + CANCEL buttons
    ''' <summary>
    ''' Four flags, indexed 0 to 3.
    ''' </summary>
    Public gbUpdateMeasPhoto(3) As Boolean

    Public giNumPoints As Integer
    Public giRuleNum As Integer = 0

    Public gsFindSize As String = ""
    Public gbPrintImages As Boolean
    Public gbShowAllMeasuresEntries As Boolean
    Public giNumPiecesAdded As Integer
    Public giPieceIndexDeleted As Integer
    Public giPrevPieceNum As Integer
    Public giEntityCount As Integer
    Public giPointCounter As Integer
    Public giPieceCounter As Integer
    Public giGlossaryStepCounter As Integer
    Public gdSizeIncrements() As Double
    ''' <summary>
    ''' These handle arrays, like the other unsized arrays in this module, are Nothing until some
    ''' code ReDims them, and their Length and UBound fail on Nothing.
    ''' </summary>
    Public glTempHandle() As Long
    Public gTempEHandles() As Long
    Public glTempEHandles() As Long
    Public glSelectedHandles() As Long
    Public SelectedHandles() As Long
    Public ClientX() As Double
    Public ClientY() As Double
    Public BaseX() As Double
    Public BaseY() As Double
    Public giNumTextObjects As Integer
    Public SizeChartArray() As String
    Public giSideFlag As Integer
    Public giTagFrameFlag As Integer
    Public SidePanelFlag As Integer
    Public giTagFlag As Integer
    Public glChangeTags() As Integer
    Public giChangeRuleFlag As Integer
    Public giPieceRules() As Integer
    Public giSelectedHandle As Long
    Public gsCopyRule() As Double
    Public giStartFlag As Integer
    Public glEWidth As Integer
    Public giSizeCounter As Integer

    ''' <summary>
    ''' Indexed 0 to 20, and gdYCoor uses the same indexes, so one index addresses the X and Y of
    ''' one point.
    ''' </summary>
    Public gdXCoor(20) As Double '21 pts
    Public gdYCoor(20) As Double '21 pts

    Public giTagsSaved As Integer
    Public giOpenSaved As Integer
    Public gbStart As Boolean
    Public gbAttach As Boolean
    Public gbNext As Boolean
    Public gbSkip As Boolean
    Public gbGrade As Boolean
    Public giMeasureType As Integer
    Public gsSaveFile As String
    Public gbDeleteCharts As Boolean

    Public gbUseLineTypes As Boolean
    Public giNewRuleNum As Integer
    Public gsOldStyleNum As String
    Public gsNewStyleNum As String
    Public gdpFirstPoint As Point2d
    Public dpMin As Point2d
    Public dpMax As Point2d
    Public glEntityType As Long
    Public PlacePoint As Point2d
    ''' <summary>
    ''' Evaluated once during module initialization and fixed from then on unless reassigned.
    ''' </summary>
    Public gdRAngle As Double = DEG2RAD(90)
    Public intMsgReturn As Integer
    Public gbShowHelp As Boolean
    Public gbLabels As Boolean
    Public giMeasIndex As Integer
    Public gbCalcMeasures As Boolean
    Public glEHandle0 As Long
    Public gsErrMsg As String
    Public glEHandle As Long
    '******************************************************************************************

    Public gsFilePath As String = ""
    Public gsFileExt As String = ""
    Public gdNTDist As Double
    ''' <summary>
    ''' DirectoryPath has no trailing separator, which is why each path built below starts with a
    ''' backslash.
    ''' </summary>
    Public gsSystemPath As String = My.Application.Info.DirectoryPath ' Put actual system  path in here.
    Public gsWinVer As String = My.Computer.Info.OSFullName
    ''' <summary>
    ''' Module field initializers run in textual order, so these paths depend on gsSystemPath being
    ''' declared above them. If one were moved above it, gsSystemPath would still be Nothing, and
    ''' concatenation would treat it as "" and give a path starting at "\Contents".
    ''' </summary>
    Public gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm" 'Help file to show the print instructions
    Public gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\Measure.htm" ' Path for the Measurement HTML
    Public gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm" 'Help file to show the software instructions

    Public gsStylesData As String = ""
    Public gsLibStylesData As String = ""
    Public gsGradingData As String = ""
    Public gsSpecsData As String = ""
    Public gsMaterialsData As String = ""
    Public gsSpecTemplatesData As String = ""

    ''' <summary>
    ''' Includes the leading dot, so it can be appended straight to a file name.
    ''' </summary>
    Public gsChartsExt As String = ".sdf"
    ''' <summary>
    ''' Ends with a backslash, so a file name can be appended without adding a separator.
    ''' </summary>
    Public gsReprintPath As String = gsSystemPath & "\Contents\Reprints\GRD\"

    Public giOptClickedFlag As Integer
    Public giLabelCount As Integer
    Public giPointCountFlag As Integer
    Public giChangeTagFlag As Integer
    Public giChangeTagsDone As Integer
    Public gbApply As Boolean
    Public gbChange As Boolean
    Public gbDelete As Boolean
    Public gbSave As Boolean
    Public gbIncludePieceNames As Boolean
    ''' <summary>
    ''' Unsized like the handle arrays; its elements are Color structures, so after a ReDim each one
    ''' starts as Color.Empty.
    ''' </summary>
    Public glLineColor() As Color

    'Common Variables
    Public ClientValues(20) As Double
    ''' <summary>
    ''' BaseValues, XCoor and YCoor each hold 21 Doubles indexed 0 to 20, the same size as
    ''' ClientValues above.
    ''' </summary>
    Public BaseValues(20) As Double
    Public XCoor(20) As Double
    Public YCoor(20) As Double
    ''' <summary>
    ''' Two-dimensional with both bounds 10, so this is 11 by 11 (121 cells). gdPointYArray and
    ''' giPointsDone have the same shape, so one pair of indexes addresses the same cell in all
    ''' three.
    ''' </summary>
    Public gdPointXArray(10, 10) As Double
    Public gdPointYArray(10, 10) As Double
    Public giPointsDone(10, 10) As Integer
    Public gsPatternLabels(10) As String
    ''' <summary>
    ''' Set to 0 explicitly, the same value an Integer gets by default.
    ''' </summary>
    Public giClickCount As Integer = 0

End Module
