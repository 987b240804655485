''' <summary>
''' Friend fields are visible to the whole assembly, so any module can change a value another module
''' set. Fields without an initialiser start at 0, False or Nothing.
''' </summary>
Module modGlobals
    ''* global variable declaration
    Public Enum ModType
        ''' <summary>
        ''' Values start at 1, so an Integer field left at its default 0 matches no member.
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
    Friend gsPrintChartHTML As String
    Friend intMsgReturn As Integer
    Friend giMenuFlag As Integer 'stops unwanted form activates
    Friend gbSaveClickedFlag As Boolean
    Friend gdUFWaistLength As Double 'Waist length of upper front graded pattern
    Friend gdUBWaistLength As Double 'Waist length of upper back graded pattern
    Friend gdFLTopBand As Double 'Back Left Top of ankle band
    Friend gdBLTopBand As Double 'Back Left Top of ankle band
    Friend gdBRTopBand As Double 'Back Right Top of ankle band
    Friend gdBLBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdBMidBottomBand As Double 'Back Middle Bottom of ankle band
    Friend gdBRBottomBand As Double 'Back Right Bottom of ankle band
    Friend gdFBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdFLBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdFRBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdNecklineElastic As Double 'length of neckline/V-neckline elastic
    Friend gdTopElastic As Double 'Top elastic for waist elastic
    Friend gdBottomElastic As Double 'length of bottom elastic
    Friend gbFBSplit As Boolean 'front, back or both panties
    Friend gdFKneeWidth As Double 'amount to add to trouser leg
    Friend gdBKneeWidth As Double 'amount to add to trouser leg
    Friend gdCFLength As Double
    Friend gdCBLength As Double
    Friend gdCbIndent As Double 'used to locate cb/hip points
    Friend gsBodyShape As String
    Friend gsDifficultyLevel As String
    Friend giStepCounter As Integer 'used to control step intructions
    Friend giGlossaryStepCounter As Integer 'used to control glossary step intructions
    Friend giNumPatterns As Integer 'numbr of items on comm btn panel
    ''' <summary>
    ''' Nothing until ReDim sizes it. Indexing it or reading Length before then throws
    ''' NullReferenceException.
    ''' </summary>
    Friend gsPatternNames() As String 'array to hold pattern names
    Friend gdWristCir As Double 'Wrist circumference of trouser or sleeve
    Friend gdSideseam As Double
    Friend gdThighCir As Double
    Friend gdCrotchDepth As Double
    Friend gdFSlope As Double
    Friend gdBSlope As Double
    Friend gsFormFlag As String
    Friend gsPrevFormLoadedFlag As String
    Friend giGarmentType As Integer 'type of garment RTW/Custom/Sloper
    Friend giTempGarmentType As Integer
    Friend gbRetailMode As Boolean 'Are we in custom mode or retail mode
    Friend gbReleaseMode As Boolean 'used to determine if all pattern options are to be used
    Friend giModuleFlag As Integer 'used to determine the module being used
    Friend gbShowHelp As Boolean
    Friend gbPrint As Boolean
    Friend gbShowAllClients As Boolean

    ''' <summary>
    ''' Nothing until assigned. PlaceDrawingSymbolBP and PlaceBackDrawingSymbolBP use these two
    ''' controls directly, regardless of gActiveCAD.
    ''' </summary>
    Friend gsDrawFrontCAD As CADEngine.NET.CADControl 'declare drawing page 1 control
    Friend gsDrawBackCAD As CADEngine.NET.CADControl 'declare drawing page 2 control

    ''' <summary>
    ''' DirectoryPath is the folder holding the executable, without a trailing separator, so each
    ''' path built from it adds its own leading backslash. Module fields initialise in declaration
    ''' order, so this line must stay above every field that uses gsSystemPath. If it were moved
    ''' below them, those paths would be built from Nothing and lose the install folder.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    Friend gsChartsDBConnect As String 'chart database
    Friend gsSettingsDBConnect As String 'settings database
    Friend gsStylesDBConnect As String 'client database
    ''' <summary>
    ''' Strings given "" here can have instance members such as Length or Trim called before any
    ''' other assignment. Strings declared without an initialiser start as Nothing and throw on such
    ''' calls.
    ''' </summary>
    Friend gsStylesData As String = "" 'string to hold path to client database
    ''' <summary>
    ''' Includes the leading dot so it can be joined straight to a base name. .sdf is the SQL Server
    ''' Compact database file type.
    ''' </summary>
    Friend gsChartsExt As String = ".sdf" 'string to hold path to chart extension
    Friend gsLibStylesData As String = "" 'string to hold path to library styles database
    Friend gsPhotosData As String = "'" 'string to hold path to client photos
    Friend giLoadChart As Integer 'set to one when a chart is loaded
    Friend giPrintMarks As Integer
    Friend giPrintSettings As Integer
    Friend gsUpdateSetting As String
    Friend iSaveClickedFlag As Integer
    Friend gsPathName As String 'Holds the path of the file name for the drawing
    Friend gsFileName As String 'Holds the file name for the drawing
    Friend gsErrMsg As String 'error message text
    Friend gsPieceName As String 'used for printing notches
    Friend gdRAngle As Double 'note when adjusting radius of curve
    Friend gdWildCutAngle As Double 'Used in drawing the tummy chart cutoff bias line
    ''' <summary>
    ''' Both import name arrays are Nothing until sized with ReDim.
    ''' </summary>
    Friend gsImportLastName() As String 'changed to contain names of those selected for import
    Friend gsImportFirstName() As String 'changed to contain names of those selected for import
    Friend giClientCount As Integer 'Total number of clients available or selected for import
    Friend giClientCounter As Integer 'Total number of clients that are actually selected for import
    Friend gdDateEntered As String
    Friend gbLoadStyle As Boolean
    Friend gbCalcMeasures As Boolean 'use this to twak calc code for client styles
    Friend giMeasIndex As Integer
    Friend gbPrintSaveFlag As Boolean 'holds value when save/print button is clicked
    Friend giShowWelcomeFlag As Integer 'Flag for showing welcome screen at startup
    Friend giMovieFlag As Integer 'used to keep track of whether movies are on or off
    Friend gbArmholeFlag As Boolean
    Friend gbNeckFlag As Boolean
    Friend gbCrotchToolFlag As Boolean
    Friend giComponentFlag As Integer
    Friend giTextChangeFlag As Integer 'tracks whether text has been changed by user
    Friend gbFlareCf As Boolean 'tracks flare is in either top portion or skirt portion
    Friend gbBackShoulderDart As Boolean
    Friend gbLengthChanged As Boolean 'used to track whether to use original lengths or changed lengths...cannot start with changed length
    Friend giArmPieceType As Integer 'sets which sleeve pattern is used Kimono, Standard Raglan etc
    Friend giNeckPieceType As Integer
    Friend giPantPieceType As Integer
    Friend giFBodySide As Integer
    Friend giBBodySide As Integer
    Friend gbFullScreenFlag As Boolean 'sets full screen flag
    Friend gdFrontChest As Double
    Friend gdBackChest As Double
    Friend gdFrontHip As Double
    Friend gdBackHip As Double
    Friend gdFrontWaist As Double
    Friend gdBackWaist As Double
    Friend gdFYokeLength As Double
    Friend gdBYokeLength As Double
    Friend gdBicepWidth As Double
    Friend gdFCrotchLength As Double
    Friend gdBCrotchLength As Double
    Friend gdSleeveOverarmLength As Double
    Friend gdFWaistLength As Double
    Friend gdBWaistLength As Double
    Friend gdFinWrist As Double 'Wrist Opening for suit sleeve
    Friend gdFNeckLength As Double
    Friend gdBNeckLength As Double
    Friend gdFCapLength As Double
    Friend gdBCapLength As Double
    Friend gdFLegLength As Double
    Friend gdBLegLength As Double

    'flags to set when save defaults has been clicked and which individual save pattern style
    Friend gbSaveDefaults As Boolean
    Friend gbSaveSlopers As Boolean
    Friend gbSaveFoundation As Boolean
    Friend gbSaveActivewear As Boolean
    Friend gbSaveSwimwear As Boolean
    Friend gbSaveJumpsuits As Boolean
    Friend gbSavePants As Boolean
    Friend gbSaveSheaths As Boolean
    Friend gbSaveSkirts As Boolean
    Friend gbSaveKnitTops As Boolean

    'Used by Note 51
    Friend gdpNeckTop As Point2d
    Friend gdpNeckBottom As Point2d
    Friend gdpRightDartInt1 As Point2d
    Friend gdpLeftDartInt1 As Point2d
    Friend gdpRightDartInt2 As Point2d
    Friend gdpLeftDartInt2 As Point2d
    Friend gdpFSkirtDartPtHemInt As Point2d
    Friend gdpBSkirtDartPtHemInt As Point2d
    Friend gdpFSideHem As Point2d 'hem point at side
    Friend gdpBSideHem As Point2d 'hem point at side
    Friend gdpCbNeck As Point2d 'back center neck point
    Friend gdpBDartMidNeck As Point2d 'center point of back neck dart intersect
    Friend gdpMidFSideWaist As Point2d
    Friend gdpMidBSideWaist As Point2d
    Friend gdpMidCbWaist As Point2d
    Friend gdpFSideWaist As Point2d
    Friend gdpBSideWaist As Point2d
    Friend gdpDrapedFNeckPt As Point2d
    Friend gdpLeftBackDt As Point2d
    Friend gdpRightBackDt As Point2d
    Friend gdpFShldPt As Point2d
    Friend gdpBShldPt As Point2d
    Friend gdpBShoulderDtPt As Point2d
    Friend gdpCfPleatAtNeck As Point2d
    Friend gdpFNeckPt As Point2d
    Friend gdpBNeckPt As Point2d

    'Flag which determines if FSS been adjusted then redrawn
    Friend giStretchFactor As Integer
    'global modules to store particular empire tops positions
    Friend gdpEmpireFSideWaist As Point2d
    Friend gdpEmpireBSideWaist As Point2d
    Friend gdpEmpireFRDart As Point2d
    Friend gdpEmpireFLDart As Point2d
    Friend gdpEmpireBRDart As Point2d
    Friend gdpEmpireBLDart As Point2d
    'Used by skirts/pants on waistband
    Friend gdEmpireBWaistLen As Double 'used to calc the empire banana tora
    'Used by skirts
    Friend gdFSideseamLength As Double 'used to store length when sideseam is adjust(from dresses)
    Friend gdEmpireSideLength As Double 'used to store side seam length from top to empire line
    Friend gdFLowerSideLength As Double 'used to calculate from empire line to hem line.
    'Used by empire dresses
    Friend gdEmpireFWaistLength As Double
    Friend gdEmpireBWaistLength As Double
    Friend gdEmpireSideseamLength As Double
    Friend gdEmpireBSideWaistLength As Double


    Friend gdBodyWidth As Double
    Friend gdDesignEase As Double 'Used to hold value for design ease

    Friend gdFStWaistLen As Double 'Used to hold Front waist length for changing fitter skirt width
    Friend gdBStWaistLen As Double 'Used to hold Front waist length for changing fitter skirt width

    Friend gdFHemlineExt As Double 'Used to hold Front hem extension
    Friend gdBHemlineExt As Double 'Used to hold Back hem extension
    Friend gbFDartHemInt As Boolean 'tracks if dart hem int are at original starting point
    Friend gbBDartHemInt As Boolean 'tracks if dart hem int are at original starting point
    Friend gdHemLength As Double 'Used to hold hem length when user changes it
    Friend gdFHemline As Double 'Used to hold hem line when user changes fork
    Friend gdBHemline As Double


    Friend gdpFFlareAtHem As Point2d 'tracks the resting flare position at hem of front panel
    Friend gdpBFlareAtHem As Point2d 'tracks the resting flare position at hem of back panel

    Friend gdFCapDiff As Double
    Friend gdBCapDiff As Double
    Friend gdCapDiff As Double
    Friend gdBicepArmDrop As Double
    Friend gdCapIncrement As Double
    Friend gbCapEase As Boolean

    Friend gdF2DartPosition As Double
    Friend gdB2DartPosition As Double
    Friend gdDF2DartPosition As Double
    Friend gdDB2DartPosition As Double

    Friend gdF3DartPosition As Double
    Friend gdB3DartPosition As Double
    Friend gdDF3DartPosition As Double
    Friend gdDB3DartPosition As Double

    Friend gdpNotchPt1 As Point2d
    Friend gdpNotchPt2 As Point2d
    Friend gdpNotchPt3 As Point2d
    Friend gdFShLth As Double
    Friend gdBShldDiff As Double
    Friend gdFinCFLength As Double
    Friend gdFinCBLength As Double
    Friend gdFCrotch As Double
    Friend gdBCrotch As Double
    Friend gdPantSsLength As Double
    ''' <summary>
    ''' As an Integer it keeps whole numbers only. A Double converted into it rounds half to even,
    ''' so 30.5 becomes 30 and 31.5 becomes 32.
    ''' </summary>
    Friend giInseam As Integer 'Used to hold the PantSsLength
    'Drawing Page 1 used globals
    Friend gdpFArmscyeInt As Point2d
    Friend gdpBArmscyeInt As Point2d
    Friend gdpFMidNeck As Point2d 'center point for dart intersect length at neck
    Friend gdpFMidNeck2 As Point2d 'Used for landscape mode
    Friend gdpBMidNeck As Point2d
    Friend gdpBMidNeck2 As Point2d 'Used for landscape mode
    Friend gdpBArmDepth As Point2d
    Friend gdpBLowerArm As Point2d
    Friend gdpBMidArm As Point2d
    Friend gdpBMidChest As Point2d
    Friend gdpFArmDepth As Point2d
    Friend gdpFLowerArm As Point2d
    Friend gdpFMidArm As Point2d
    Friend gdpFMidChest As Point2d
    Friend gdBLowerArmLength As Double 'used to remember arm length used assign new front and back lengths
    Friend gdFLowerArmLength As Double
    Friend gdFUpperArmLength As Double 'used to remember arm length used assign new front and back lengths
    Friend gdBUpperArmLength As Double
    Friend gdFArmLength As Double
    Friend gdBArmLength As Double
    Friend gdBArmTop As Double
    Friend gdFArmTop As Double
    Friend gdBArmBot As Double
    Friend gdFArmBot As Double
    Friend gdFArmLine As Double
    Friend gdBArmLine As Double
    'end Drawing Page 1 used globals

    'Drawing Page 2 used globals
    Friend gdSloperXOffset As Double
    Friend gdSloperYOffset As Double
    Friend gdSktSloperYOffset As Double
    Friend gdSloperFArmLength As Double
    Friend gdSloperBArmLength As Double
    Friend gdSloperBArmTop As Double
    Friend gdSloperFArmTop As Double
    Friend gdSloperBArmBot As Double
    Friend gdSloperFArmBot As Double
    Friend gdSloperFArmLine As Double
    Friend gdSloperBArmLine As Double
    Friend gdSleeveSloperXOffset As Double
    Friend gdSleeveSloperYOffset As Double
    Friend gdSloperBodyWidth As Double
    Friend gdBackXOffset As Double
    Friend gdSideFrontXOffset As Double
    Friend gdSideBackXOffset As Double

    Friend gbConstPoints As Boolean 'determines if collar point should contain constraint points which can be changed
    'end Drawing Page 2 used globals

    'Drawing Page 1 used globals
    Friend glToolID As Long
    Friend glCurrUserTool As Long 'current command button
    ''' <summary>
    ''' GetArcDataBP takes the arc handle from this field, so it must be set before that call.
    ''' </summary>
    Friend glEHandle0 As Long 'entity 1 handle
    'declare points for drawing page 1 and 2 control

    Friend gdpP0 As Point2d 'point 1
    Friend gdpP1 As Point2d 'point 2
    Friend gdpP2 As Point2d 'point 3
    Friend gdpP3 As Point2d 'point 4
    Friend glPrevUserTool As Long 'previous command button
    ''' <summary>
    ''' GetEntityExtentsBP has parameters with these names, which hide these fields inside that
    ''' routine. Its results land here only if these fields are passed in.
    ''' </summary>
    Friend dpMin As Point2d
    Friend dpMax As Point2d
    Friend PlacePoint As Point2d
    Friend giOptClickedFlag As Integer
    Friend SidePanelFlag As Integer
    ''' <summary>
    ''' Most wrappers in modFunctionCalls draw on whatever control this refers to. It is Nothing
    ''' until assigned, and a call through it before then throws NullReferenceException.
    ''' </summary>
    Friend gActiveCAD As CADEngine.NET.CADControl
    ''' <summary>
    ''' Ends with a backslash so a file name can be appended directly.
    ''' </summary>
    Friend gsReprintPath As String = gsSystemPath & "\Contents\Reprints\FG\"
    Friend giWelcomeFlag As Integer = 0 'set to 0, event handler for checkbox will set flag to one if clicked on !!positively!!
    Friend gsReportDocLoad As String = "" 'varible holds path to test drawing when selected
    Friend gsReportDocSave As String = "" 'varible holds path to test drawing when selected
    Friend gsReportName As String = ""
    Friend gsHelpFlag As String = ""
    Friend gsOpenStyleName As String = ""
    ''' <summary>
    ''' Separate from gbSaveClickedFlag and iSaveClickedFlag above; setting one does not change the
    ''' others.
    ''' </summary>
    Friend gbSaveClicked As Boolean = False
    Friend gbOpenWithStyle As Boolean = False
    Friend gbStyleNameExists As Boolean = False
    Friend gbShowMovies As Boolean = False
    Friend gbShirtSleeve As Boolean = False
    Friend gbLandscapeMode As Boolean = False
    Friend gbShowBorders As Boolean = False
    ''' <summary>
    ''' Separate from gbPrintSaveFlag above; changing one does not update the other.
    ''' </summary>
    Friend giPrintSaveFlag As Integer = 0
    Friend gbSaveStyle As Boolean = False
    Friend gbOpenStyle As Boolean = False
    Friend gbPrintStyle As Boolean = False
    Friend gbPrintImages As Boolean = True
    Friend gbShowAllGlossaryEntries As Boolean = False
    Friend gbShowAllHandbookEntries As Boolean = False
    Friend gbShowAllMeasuresEntries As Boolean = False
    Friend gbHideForm As Boolean = False
    Friend gbOpenChart As Boolean = False
    Friend gsFooter As String = "'"
    Friend gbReprint As Boolean = False
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm"
    Friend gsShowMeHTML As String = gsSystemPath & "\Contents\HTML\CameoShowMe.htm"
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\Measure.htm"
    Friend gsFileExt As String = ""
    Friend gsFilePath As String = "" 'String variable to hold name of path to file
    Friend gsDrawingsPath As String = "" 'string to hold path to client drawings
    Friend gsWinVer As String = My.Computer.Info.OSFullName 'this contains what OS software is running in
    Friend gbInternetConnection As Boolean = False
    Friend gbTorsoFile As Boolean = False
    Friend gbCollarFile As Boolean = False
    Friend gbSleeveFile As Boolean = False
    Friend gbLowerFile As Boolean = False
    Friend gbFacingFile As Boolean = False
    Friend gbPocketFile As Boolean = False
    Friend gbStyleSaved As Boolean = False
    Friend gbPatternsSaved As Boolean = False
    ''' <summary>
    ''' The bound is the upper index, so this holds 23 values, indices 0 to 22. The size is fixed;
    ''' growing it needs ReDim Preserve.
    ''' </summary>
    Friend gdClientMeasures(22) As Double 'holds client measures when sent to cameo for logic calcs

    ''' <summary>
    ''' Four entries, indices 0 to 3. gbUpdateStylePhoto below has the same shape.
    ''' </summary>
    Friend gbUpdateMeasPhoto(3) As Boolean 'Tracks if measure photo has been updated
    ''' <summary>
    ''' Also includes the leading dot.
    ''' </summary>
    Friend gsDrawingsExt As String = ".las" 'string to hold path to client drawings extension
    Friend gsSendFlag As String = "" 'keeps track of if loading style occured or sending measure occured
    Friend gbUpdateStylePhoto(3) As Boolean 'Tracks if measure photo has been updated for style
    Friend giTempComponentFlag As Integer = 0
    Friend gbChartLoadedFlag As Boolean = False
    ''' <summary>
    ''' 0D is a Decimal literal; it widens to the Double 0 here.
    ''' </summary>
    Friend gdTummyAdjAngle As Double = 0D
End Module
