Option Strict Off
Option Explicit On

Imports CameoLYT7.modStructures
Imports CADEngine
Imports CADEngine.NET

''' <summary>
''' Shared state for the layout program. Module fields are initialized in declaration order.
''' </summary>
Module modGlobals

    'These are the main 2 formats for pattern marking
    Friend Enum CurrForm
        Setup
        Edit
    End Enum

    ''' <summary>
    ''' The values are explicit. udtGlobal.ModuleType takes glLYT in SaveLayout and glVELSANIA in
    ''' SaveAsDXF before GetPatternFilePath runs.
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
    'DO NOT CHANGE THESE GLOBALS or improper autoloading will now happen
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    ''' <summary>
    ''' These paths are built from gsSystemPath, which must stay declared above them. With
    ''' gsSystemPath "C:\App" this is "C:\App\Contents\HTML\CameoPrintHelp.htm".
    ''' </summary>
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\Measures.htm"

    ' GR-DEV1-38  Code from PDS to allow customization of dimension read out in ALL
    Friend gbShowAllMeasuresEntries As Boolean = False

    'These represent the BackUp file paths to the Charts .eft files
    Friend gsStylesData As String = ""
    Friend gsLibStylesData As String = ""
    Friend gsGradingData As String = ""
    Friend gsSpecsData As String = ""
    Friend gsMaterialsData As String = ""
    Friend gsSpecTemplatesData As String = ""
    Friend gsChartsExt As String = ".sdf"

    'This global represents the location for the reprint folder
    Friend gsReprintPath As String = gsSystemPath & "\Contents\Reprints\LYT\"

    'This global determines whether to create images for Deskbank layout certificate
    Friend gbPrintImages As Boolean = False

    'BugFix 8522 
    Friend gbReleaseMode As Boolean = False
    ' frmPrintScreen variables 
    Friend giWelcomeFlag As Integer = 0


    'frmReport variables
    Friend gsReportDocSave As String = ""
    Friend gsReportDocLoad As String = ""
    Friend gsFooter As String = ""


    Friend giScaleDirection As Integer = 1


    Friend gsCmdLine As String = ""

    Friend gbShowAllFiles As Boolean = False

    Friend gbLayAllPatterns As Boolean = False

    ''' <summary>
    ''' ShowForm acts only on "frmWelcome" and "frmReport". Any other value shows nothing.
    ''' </summary>
    Friend gsFormFlag As String = ""

    'This is the internet connection global
    Friend gbInternetConnection As Boolean = False

    'This determines the Help HTML file being loaded.
    Friend gsHelpFlag As String = ""

    Friend gsPrevFormLoadedFlag As String = ""

    Friend gbLandscapeMode As Boolean = False
    Friend gbShowBorders As Boolean = False

    Friend gbRotateOnPlace As Boolean = True
    'Layout globals 
    Friend gbLayoutSet As Boolean = False
    ''' <summary>
    ''' SaveLayout and SaveAsDXF set this to True. ExitApplication prompts to save only while it is
    ''' False.
    ''' </summary>
    Friend gbLayoutSaved As Boolean = False
    Friend gbDrawingHasChanged As Boolean = False
    Friend gbShowDocker As Boolean = False
    Friend gbShowHelp As Boolean = False
    Friend gbDockerSelect As Boolean = False
    ''' <summary>
    ''' False means evaluation mode: save, DXF export, print and reprint are disabled, and exit
    ''' skips the save prompt. Callers test it against 0 and True.
    ''' </summary>
    Friend gbRetailMode As Boolean = False

    Friend gbCustomInstalled As Boolean

    'Layout-specific globals
    Friend gTempEHandles() As Long
    'Styles library of recent files
    Friend gsRecentFiles(21) As String

    Friend gsBackUpName As String

    ''' <summary>
    ''' GetPatternFilePath sets this. The save routines append the layout name directly, so it must
    ''' end with a separator.
    ''' </summary>
    Friend gsFilePath As String

    'Def of active CAD control
    Friend gActiveCAD As CADControl

    'Def of current Draw CAD control (Layout)
    Friend gDrawCAD As CADControl

    Friend gbSelectFlag As Boolean = False

    'Storage of UserTool number
    Friend glCurrUserTool As Long
    Friend glPrevUserTool As Long

    'Used as a flag to unalign one or all patterns based on selection versus no selection
    Friend gbUnAlignSelected As Boolean = False

    'Storage Names.... Pattern/Piece
    Friend gsPieceName As String
    Friend gsDrawingName As String

    '/form globals 
    Friend gbShowMovies As Boolean

    Friend gbRotateAllPatterns As Boolean

    ''' <summary>
    ''' Copied from udtPrintInfo.StripePlaid when printing.
    ''' </summary>
    Friend gbShowStripePlaid As Boolean

    ''' <summary>
    ''' When True, EnableToolbox(True) enables every transform and move tool regardless of
    ''' constraints.
    ''' </summary>
    Friend gbOverride As Boolean

    'Variables for justifier constraint functions
    Friend gdXGuide As Double
    Friend gdYGuide As Double
    Friend gbSloperExists As Boolean
    Friend gbShowSloper As Boolean

    'These represent the Master Pattern Measurements for both the MTF and the Layout Style (.bdy file). They are read in from MTFWin2K.ini file
    Friend gdBodyWidth As Double
    Friend gdSideSeam As Double
    Friend gdHipDepth As Double
    Friend gdFCrotch As Double
    Friend gdBCrotch As Double
    Friend gdCrotchDepth As Double
    Friend gdBShldDiff As Double
    Friend gdCfDart As Double
    Friend gdShWrist As Double
    Friend gdKneeDepth As Double
    Friend gdpBShoulderDtPt As Point2d
    Friend gdpLeftDt As Point2d
    Friend gdpRightDt As Point2d

    Friend gdWristCir As Double
    Friend gdCfl As Double
    Friend gdCbl As Double
    Friend gdInseam As Double

    'Globals that describe module type
    Friend giProgramModule As Short
    Friend giFileType As Short
    ''' <summary>
    ''' SaveLayout appends this to gsFilePath and the layout name to form the saved file name.
    ''' </summary>
    Friend gsFileExt As String

    'Constraint leg allignment global variables
    Friend gdpAlignPt0 As Point2d
    Friend gdpAlignPt1 As Point2d
    Friend gdpAlignPt2 As Point2d
    Friend gdpAlignPt3 As Point2d
    Friend gbConstPoints As Boolean

    Friend gdpP0 As Point2d
    Friend gdpP1 As Point2d
    Friend gdpP2 As Point2d
    Friend gdpP3 As Point2d
    Friend gdpP4 As Point2d

    Friend intMsgReturn As Integer

    'Storage for previous undo item
    Friend glPrevUndoTool(25) As Long

    'Adding additional undo capabilities
    Friend giUndoLevel As Integer = 0

    'Storage for previous align tool
    Friend glPrevAlignTool As Long = 0

    'Storage for the length of each dimension
    Friend gdDimLength As Double = 0

    'Storage for clicks
    Friend glClickCount As Long = 0

    'Counter for number of entities
    Friend giEntityCount As Integer = 0

    'Storage of snap and zoom tools
    Friend glCurrSnapTool As Long = 0
    Friend glCurrZoomTool As Long = 0

    'Storage for current IDs
    Friend glToolID As Long = 0

    'Storage values for previous operations
    Friend gdPrevLocateDist As Double = 0
    Friend gdPrevOffsetDist As Double = 0
    Friend gdNTDist As Double = 0
    ''' <summary>
    ''' This is 90 degrees in radians, about 1.5708.
    ''' </summary>
    Friend gdRAngle As Double = DEG2RAD(90) 'Bug 1692

    'Global Entity handles used in the draw fcns
    Friend glEHandle0 As Long = 0
    Friend glEHandle1 As Long = 0
    Friend glEHandle2 As Long = 0
    Friend glEHandle3 As Long = 0
    Friend glEHandle4 As Long = 0

End Module
