' Holds application-wide shared state as module-level enums and Friend fields that any code in the
' project can read and write without passing references. Fields are initialized once, in
' declaration order, when the module is first used. The help-file paths are derived from the
' install directory, so gsSystemPath must stay declared above them.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Helpers
Imports System.Net.NetworkInformation
Imports System.Drawing.Drawing2D

Module modGlobals

    ''' <summary>
    ''' Each member carries an explicit value, so inserting or reordering members does not shift the
    ''' integers of the others.
    ''' </summary>
    Enum ModType
        glSys = 0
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
    ''' Each member is one power of two within a Byte, so members combine with Or and are tested
    ''' with And; for example, Bit0 Or Bit3 gives 9.
    ''' </summary>
    Enum Bits As Byte
        None = 0
        Bit0 = 1
        Bit1 = 2
        Bit2 = 4
        Bit3 = 8
        Bit4 = 16
        Bit5 = 32
        Bit6 = 64
        Bit7 = 128
    End Enum

    '------------------------------------------------------------------------------------------------------------------------------------------------- 
    'Common Strings as they are constant throughout the runtime of the application. 
    '------------------------------------------------------------------------------------------------------------------------------------------------- 
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    Friend intMsgReturn As Integer
    Friend gsCurrCulture As String = ""
    ''' <summary>
    ''' If gsSystemPath were moved below these lines, it would still be Nothing here, and each path
    ''' would become the bare relative "\Contents\HTML\..." string.
    ''' </summary>
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\Measures.htm"
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm"
    Friend gbShowAllMeasuresEntries As Boolean = False
    ''' <summary>
    ''' These have no initializer, so the Booleans start False and gsPassword starts as Nothing.
    ''' </summary>
    Friend gbRetailMode As Boolean
    Friend gbReleaseMode As Boolean
    Friend gsPassword As String
    Friend gbInternetConnection As Boolean
    '--------------------------------------------------- 
    'Global Form Printing Data 
    '--------------------------------------------------- 
    Friend gsStylesData As String = ""
    Friend gsLibStylesData As String = ""
    Friend gsGradingData As String = ""
    Friend gsSpecsData As String = ""
    Friend gsMaterialsData As String = ""
    Friend gsSpecTemplatesData As String = ""
    Friend gsPhotosData As String = ""
    '--------------------------------------------------- 
    'Global File Output Data 
    '--------------------------------------------------- 
    Friend giFormFlag As Integer 'Yes No Value To Decide To Remove Flag 
    Friend gsFormFlag As String
    Friend gsChartsExt As String = ".sdf"
    Friend gbShowUpdate As Boolean
    Friend giStylesFormFlag As Integer = 0
    Friend gbAutoBackUpFlag As Boolean = False
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds four flags (0 to 3), and gsPERecentFiles
    ''' below holds 22 entries (0 to 21).
    ''' </summary>
    Friend gbUpdateMeasPhoto(3) As Boolean
    Friend giWelcomeFlag As Integer = 0
    Friend gsPERecentFiles(21) As String
    Friend giLogInc As Integer = 0
    Friend gbShowMovies As Boolean = False
    Friend gbShowHelp As Boolean = False
    Friend gbShowBorders As Boolean = False
    Friend gsFilePath As String = ""
    Friend gsFileExt As String = ""
    Friend gbLandscapeMode As Boolean = False
    Friend gsReportDocSave As String = ""
    Friend gsReportDocLoad As String = ""
    Friend gbShowUpgradeHelp As Boolean = False
    Friend gsSettingText As String = ""
    Friend gbCalcMeasures As Boolean = False
    Friend giMeasIndex As Integer = 0
    Friend gbShowAllClients As Boolean = True
    Friend gbChartLoadedFlag As Boolean = False
    Friend gsSendFlag As String = ""
    Friend gsFooter As String = ""
    Friend gsHelpFlag As String = ""
    Friend gsPrevFormLoadedFlag As String = ""

    ''' <summary>
    ''' Declared without bounds, it stays Nothing until an array is assigned, so indexing it first
    ''' throws NullReferenceException.
    ''' </summary>
    Friend gsImportChartName() As String
End Module
