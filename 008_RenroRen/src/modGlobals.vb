''' <summary>
''' Holds the program's shared state as module-level Friend fields that any code in the assembly
''' reads and writes directly: install-relative file paths, form and navigation names, mode flags,
''' tool identifiers, undo bookkeeping and references to CAD controls. The path fields are built
''' from the application directory when the module is initialized. Most other fields start at
''' defaults and are filled in elsewhere; modMenuItems, for example, sets gActiveCAD and the
''' form-name flags. ModType fixes the numeric codes used in .britelor files.
''' </summary>
Module modGlobals

    ''' <summary>
    ''' This must stay above the path fields below. Module field initializers run in declaration
    ''' order, so moving it lower would build those paths without the application directory.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsWDrawingsPath As String = ""
    Friend gsMDrawingsPath As String = ""
    Friend gsCDrawingsPath As String = ""
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm"
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\Measures.htm"
    ''' <summary>
    ''' Unlike the other paths, this one ends in a backslash, so a file name can be appended to it
    ''' directly.
    ''' </summary>
    Friend gsBackUpPath As String = gsSystemPath & "\TechDrawings\BackUp\"
    Friend gsUndoPath As String = gsSystemPath & "\Contents\Undo\TempUndo"
    Friend giWelcomeFlag As Integer = 0
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    Friend gbCommaSep As Boolean = False
    Friend gbUseUSCulture As Boolean = False
    Friend gsStylesData As String = ""
    Friend gbShowAllMeasuresEntries As Boolean = True
    Friend gsCurrentNav As String = ""
    Friend gsSettingsData As String = ""
    Friend gsWDesignerData As String = ""
    Friend gsMDesignerData As String = ""
    Friend gsCDesignerData As String = ""
    Friend gsVDesignerData As String = ""
    Friend gsWDesignerImagesPath As String = ""
    Friend gsMDesignerImagesPath As String = ""
    Friend gsCDesignerImagesPath As String = ""
    Friend gsWImagesSavePath As String = ""
    Friend gsMImagesSavePath As String = ""
    Friend gsCImagesSavePath As String = ""
    Friend gbMatchObject As Boolean = False
    Friend gbLandscapeMode As Boolean = False
    Friend gbProgramClosing As Boolean = False
    Friend gbSortAlphabet As Boolean = False
    Friend gsPreviousNav As String = ""
    Friend giNavFlag As Integer = 0
    Friend gbOpenFromDesigner As Boolean = False
    Friend gbToddlerStyleChanged As Boolean = False
    ''' <summary>
    ''' With an upper bound of 21 this has 22 slots, indexes 0 through 21; gsRecentFiles has the
    ''' same size.
    ''' </summary>
    Friend gsPERecentFiles(21) As String
    Friend gsHelpFlag As String = ""
    Friend giMeasIndex As Integer = 0
    Friend gbShowMovies As Boolean = False
    ''' <summary>
    ''' On the tbPrint path, GarmentToolbars sets gbPrintStyle and clears this flag and gbOpenStyle,
    ''' so only gbPrintStyle is True when frmPrint is shown.
    ''' </summary>
    Friend gbSaveStyle As Boolean = False
    Friend gbOpenStyle As Boolean = False
    Friend gbPrintStyle As Boolean = False
    Friend gsSaveFileName As String = ""
    Friend gbHideForm As Boolean = False
    Friend gbOpenChart As Boolean = False
    Friend gbReprint As Boolean = False
    Friend giGarmentType As Integer = 0
    Friend gbLoadStyle As Boolean = False
    Friend intMsgReturn As Integer = 0
    Friend gsCmdLine As String = ""
    Friend gsRecentFiles(21) As String
    Friend glToolID As Long = 0
    Friend glCurrUserTool As Long = 0
    Friend glPrevUserTool As Long = 0
    Friend glCurrSnapTool As Long = 0
    Friend glCurrZoomTool As Long = 0
    Friend glPrevAlignTool As Long = 0
    ''' <summary>
    ''' An upper bound of 25 gives 26 elements, indexes 0 through 25.
    ''' </summary>
    Friend glPrevUndoTool(25) As Long
    Friend gbShowDocker As Boolean = False
    Friend gbShowHelp As Boolean = False
    Friend gbDockerSelect As Boolean = False
    Friend gbShowAllFiles As Boolean = False
    Friend gbSelectFlag As Boolean = False
    Friend gbDrawingHasChanged As Boolean = False
    Friend gdDimLength As Double = 0
    Friend giUndoLevel As Integer = 0
    Friend glClickCount As Integer = 0
    Friend gbConstPoints As Boolean = True
    Friend giEntityCount As Integer = 0
    Friend gdPrevLocateDist As Double = 0
    Friend gdPrevOffsetDist As Double = 0
    ''' <summary>
    ''' This is declared without a size, so it is Nothing until some code allocates it with ReDim;
    ''' gTempEHandles is the same.
    ''' </summary>
    Friend giNavigation() As String
    Friend gbShowQuickStart As Boolean
    ''' <summary>
    ''' All four variables are Point2d, since the As clause applies to every name in the list.
    ''' </summary>
    Friend gdpP0, gdpP1, gdpP2, gdpP3 As Point2d
    ''' <summary>
    ''' Holds a form name such as "frmWelcome". GarmentToolbars copies it into gsPrevFormLoadedFlag
    ''' before replacing it and passing the new name to ShowForm.
    ''' </summary>
    Friend gsFormFlag As String
    Friend gsPrevFormLoadedFlag As String
    Friend giTempGarmentType As Integer
    Friend gbInternetConnection As Boolean
    ''' <summary>
    ''' When this is False, the tbSave toolbar action shows an evaluation-mode message instead of
    ''' opening the save form.
    ''' </summary>
    Friend gbRetailMode As Boolean
    Friend gbReleaseMode As Boolean
    Friend gsDrawFrontCAD As CADEngine.NET.CADControl
    Friend gsDrawBackCAD As CADEngine.NET.CADControl
    ''' <summary>
    ''' Stays Nothing until LoadEditorControlArrays points it at the editor form's CAD1 control.
    ''' </summary>
    Friend gActiveCAD As CADEngine.NET.CADControl
    Friend giPrintMarks As Integer
    Friend giPrintSettings As Integer
    Friend gsErrMsg As String
    Friend giShowWelcomeFlag As Integer
    Friend glEHandle0 As Long
    Friend gsDrawingName As String
    Friend gDrawCAD As CADEngine.NET.CADControl
    Friend gdpScaleValues As Point2d
    Friend gdpAlignPt0 As Point2d
    Friend gdpAlignPt1 As Point2d
    Friend gdpAlignPt2 As Point2d
    Friend gdpAlignPt3 As Point2d
    Friend gTempEHandles() As Long

    'Function Types that are saved and loaded from .britelor files.
    Enum ModType
        ''' <summary>
        ''' Later members count up from 1 (glMTF = 2 through glFG = 11). Because these values are
        ''' stored in .britelor files, inserting or reordering members changes how saved files are read.
        ''' </summary>
        glPDS = 1
        glMTF
        glGRD
        glVELROVEX
        glCYVERA
        glVELSANIA
        glBLB
        glFENTEVEX
        glBRITELOR
        glLYT
        glFG
    End Enum

End Module
