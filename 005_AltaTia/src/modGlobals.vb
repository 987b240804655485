' Holds the program's shared state: folders and file names built from the program's own folder,
' file extensions, recent-file lists, and many flags, points and lengths that the pattern-drafting
' and form routines pass to one another. These are module fields, so there is one copy of each,
' and it keeps its value between calls until something overwrites it. Several paths are built from
' gsSystemPath, which depends on declaration order in this file. The three CADControl fields start
' empty, and routines such as MirrorPiece work through gActiveCAD once one is assigned.
Imports CADEngine.NET
Partial Module modGlobals

    ''' <summary>
    ''' Only glPDS has an explicit value, so each later member is one more than the one before it:
    ''' glMTF is 2, glGRD is 3, and so on up to glFG at 11. No member is 0, so an Integer left at
    ''' its default matches none of them.
    ''' </summary>
    Public Enum ModType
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

    ''' <summary>
    ''' Read once from My.Application.Info.DirectoryPath when the module initializes. Field
    ''' initializers within one file run in declaration order, so this must stay above the paths
    ''' that concatenate onto it. If it moved below them, those paths would be built before it is
    ''' set.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' The leading dot lets the extension be appended straight to a base name. gsDrawingsExt below
    ''' follows the same rule.
    ''' </summary>
    Friend gsChartsExt As String = ".sdf"

    ''' <summary>
    ''' These start as empty text rather than Nothing, so concatenating or comparing them works
    ''' before they are assigned.
    ''' </summary>
    Friend gsStylesData As String = ""
    Friend gsLibStylesData As String = ""
    Friend gsDrawingsPath As String = ""
    Friend gsCollectionsData As String = ""

    ''' <summary>
    ''' The trailing backslash lets a style file name be appended without adding another separator.
    ''' gsReprintPath follows the same rule.
    ''' </summary>
    Friend gsCollectionsStyles As String = gsSystemPath & "\Drawings\Collections\"
    Friend gsCollectionsHTML As String = gsSystemPath & "\Contents\HTML\collections.htm"
    Friend gsCollection As String = ""

    Friend gsReprintPath As String = gsSystemPath & "\Contents\Reprints\VELROVEX\"

    ''' <summary>
    ''' These are full paths to single files under Contents\HTML in the program folder. They are
    ''' fixed at initialization from gsSystemPath.
    ''' </summary>
    Friend gsHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoHelp.htm"
    Friend gsShowMeHTML As String = gsSystemPath & "\Contents\HTML\CameoShowMe.htm"
    Friend gsPrintHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
    Friend gsMeasHelpHTML As String = gsSystemPath & "\Contents\HTML\CameoMeasures.htm"
    Friend gsPrintChartHTML As String = ""

    Friend gsFilePath As String = ""
    Friend gsFileExt As String = ""

    Friend gsDrawingsExt As String = ".las"
    Friend giWelcomeFlag As Integer = 0

    ''' <summary>
    ''' Declared without bounds, so this array is Nothing until it is ReDim'd. Code must size it
    ''' before indexing it or reading its Length.
    ''' </summary>
    Friend gsCollectionList() As String
    Friend gdpCbPleatAtNeck As Point2d
    Friend gdCFLength As Double
    Friend gdCBLength As Double
    Friend gbShowUpdate As Boolean
    Friend gbShowQuickStart As Boolean
    ''' <summary>
    ''' Like gsCollectionList, this array has no bounds and stays Nothing until it is sized.
    ''' </summary>
    Friend gTempEHandles() As Long
    '-------------------------------------------------------------------------

    Friend gdpCfNeckPt As New Point2d
    ''' <summary>
    ''' Declared As New, so each of these points starts with a constructed value instead of relying
    ''' on the type's default.
    ''' </summary>
    Friend gdpCbNeckPt As New Point2d
    Friend gdpCfHem As New Point2d
    Friend gdpCbHem As New Point2d
    Friend gdpCenterTop As New Point2d
    Friend gdpCenterBottom As New Point2d

    Friend gdEmpireFWaistLen As Double = 0
    Friend gdpSideBottom As New Point2d
    Friend gdEmpireBDartWidth As Double = 0

    Friend gbShoulderEase As Boolean = False 'reconstruct the shoulder with ease
    Friend gbAsymmetry As Boolean = False 'shoulder with ease

    Friend gdTempLength As Double = 0
    Friend gdObjLength As Double = 0

    ''' <summary>
    ''' Starts True, unlike the False flags around it. Code that tests it before any setting is made
    ''' takes the separate-pieces path.
    ''' </summary>
    Friend gbSeparatePieces As Boolean = True
    Friend gdpCfWaistPt As New Point2d
    Friend gdpCbWaistPt As New Point2d
    Friend gbComboFacing As Boolean = False

    Friend gdDartLength As Double = 0

    Friend gdpLBNeckPt As New Point2d
    Friend gdpLBShoulderPt As New Point2d
    Friend gdpLBArmDepth As New Point2d
    Friend gdpLBSideWaist As New Point2d

    Friend gdBeltLength As Double = 0

    Friend iRecursiveCnt As Integer = 0

    ''' <summary>
    ''' The OS name is read once at initialization, so later reads return that stored text rather
    ''' than querying the system again.
    ''' </summary>
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    Friend gbCommaSep As Boolean = False
    Friend gbUseUSCulture As Boolean = False

    'these are used in BasePoints routine
    Friend giMenuFlag As Integer = 0
    Friend gbWDFConvertFlag As Boolean = False

    Friend gdSideButtonNeckLength As Double = 0
    Friend gsFooter As String = ""
    Friend gsReportDocLoad As String = ""
    Friend gsReportDocSave As String = ""
    Friend gbLandscapeMode As Boolean = False
    Friend gbShowBorders As Boolean = False
    ''' <summary>
    ''' A bound of 21 gives 22 slots, indices 0 to 21, and each slot is Nothing until a file name is
    ''' stored there. Loops over these lists must stop at 21 or use UBound.
    ''' </summary>
    Friend gsPERecentFiles(21) As String
    Friend gsYCRecentFiles(21) As String
    Friend gbShowSystemMessage As Boolean = False
    Friend giSystemMessage As Integer = 0 'store the type of message that is displayed;1-Welcome;2-Waist Pleat;
    Friend gdTummyAdjAngle As Double = 0
    Friend gsHelpFlag As String = ""
    Friend giBodySideXData As Integer = 207

    Friend gsReportName As String = ""
    Friend gsPhotosData As String = ""
    ''' <summary>
    ''' gbUpdateStylePhoto(4) has five entries, 0 to 4, and gbUpdateMeasPhoto(3) has four, 0 to 3.
    ''' All of them start False.
    ''' </summary>
    Friend gbUpdateStylePhoto(4) As Boolean
    Friend gbUpdateMeasPhoto(3) As Boolean
    '---------------------------------------------------------------------------------
    'Write a report if there are pre-requisite deactivations for the below checkboxes
    Friend gbSetFrontNeck As Boolean = False
    Friend gbSetBackNeck As Boolean = False
    Friend gbSetFrontClosure As Boolean = False
    Friend gbSetBackClosure As Boolean = False
    Friend gbSetFrontDarts As Boolean = False
    Friend gbSetBackDarts As Boolean = False
    Friend gbSetCollars As Boolean = False
    Friend gbSetHemShape As Boolean = False
    Friend gbSetHemTreatment As Boolean = False
    Friend gbResetShoulderLength As Boolean = False

    Friend gdFacingLength As Double = 0
    Friend gdFacingWidth As Double = 0
    Friend gsSendFlag As String = ""
    Friend gbShowNotes As Boolean = False
    Friend gbFlap As Boolean = False
    Friend gdGussetLength As Double = 0

    Friend gbStyleNameExists As Boolean = False
    Friend gbShowMovies As Boolean = False

    Friend gbShirtSleeve As Boolean = False

    Friend gbSaveStyle As Boolean = False
    Friend gbOpenStyle As Boolean = False
    Friend gbWildStyle As Boolean = False
    Friend gbPrintStyle As Boolean = False
    Friend gbOpenWithStyle As Boolean = False
    Friend gsOpenStyleName As String = ""
    Friend gbPrintImages As Boolean = True
    Friend gbShowAllGlossaryEntries As Boolean = False
    Friend gbShowAllHandbookEntries As Boolean = False
    Friend gbShowAllMeasuresEntries As Boolean = False

    Friend gbHideForm As Boolean = False
    Friend gbOpenChart As Boolean = False
    Friend gbReprint As Boolean = False
    Friend gbShowAllClients As Boolean
    ''' <summary>
    ''' Starts at 0, which is the value of Garment.eVoid, so no garment type is selected until it is
    ''' set.
    ''' </summary>
    Friend giGarmentType As Integer = 0
    Friend gbSaveClickedFlag As Boolean = False

    ''' <summary>
    ''' Each value is computed once at initialization by passing 90 or 45 to
    ''' modCalculations.DEG2RAD. Callers reuse the stored value instead of converting again. DEG2RAD
    ''' therefore has to work while this module is still initializing.
    ''' </summary>
    Friend gdRAngle As Double = modCalculations.DEG2RAD(90)
    Friend gd45Angle As Double = modCalculations.DEG2RAD(45)

    Friend gbTorsoFile As Boolean = False
    Friend gbCollarFile As Boolean = False
    Friend gbSleeveFile As Boolean = False
    Friend gbLowerFile As Boolean = False
    Friend gbFacingFile As Boolean = False
    Friend gbPocketFile As Boolean = False

    Friend gbStyleSaved As Boolean = False
    Friend gbPatternsSaved As Boolean = False

    ''' <summary>
    ''' A bound of 22 gives 23 measurements, indices 0 to 22, all starting at 0.
    ''' </summary>
    Friend gdClientMeasures(22) As Double

    Friend giTempComponentFlag As Integer = 0
    Friend gbChartLoadedFlag As Boolean = False

    Friend intMsgReturn As Integer = 0
    Friend giBodyType As Integer = 0
    '2d and 3d structure declarations
    Friend gdpP0 As modStructures.Point2d
    Friend gdpP1 As modStructures.Point2d
    Friend gdpP2 As modStructures.Point2d
    Friend gdpP3 As modStructures.Point2d
    Friend gdpRollLineTop As modStructures.Point2d

    'global garment variables
    Friend gdpNeckTop As Point2d
    Friend gdpNeckBottom As Point2d
    Friend gdpRightDartInt1 As Point2d
    Friend gdpLeftDartInt1 As Point2d
    Friend gdpRightDartInt2 As Point2d
    Friend gdpLeftDartInt2 As Point2d
    Friend gdpFSkirtDartPtHemInt As Point2d
    Friend gdpBSkirtDartPtHemInt As Point2d
    Friend gdpFSideHem As Point2d
    Friend gdpBSideHem As Point2d
    Friend gdpCbNeck As modStructures.Point2d
    Friend gdpBDartMidNeck As Point2d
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
    Friend gdpCfPleatAtNeck As modStructures.Point2d
    Friend gdpFNeckPt As modStructures.Point2d
    Friend gdpBNeckPt As modStructures.Point2d
    Friend gdpEmpireFRDart As Point2d
    Friend gdpEmpireFLDart As Point2d
    Friend gdpEmpireBRDart As Point2d
    Friend gdpEmpireBLDart As Point2d
    Friend giStretchFactor As Integer
    ''' <summary>
    ''' These lengths start at 0 and the points at their default. Because module fields persist, a
    ''' value from a previously drafted garment remains until a routine overwrites it, so a draft
    ''' that reads one without setting it gets the old value.
    ''' </summary>
    Friend gdEmpireBWaistLen As Double
    Friend gdFSideseamLength As Double
    Friend gdEmpireSideLength As Double
    Friend gdFLowerSideLength As Double
    Friend gdEmpireFWaistLength As Double
    Friend gdEmpireBWaistLength As Double
    Friend gdEmpireSideseamLength As Double
    Friend gdEmpireBSideWaistLength As Double
    Friend gdBodyWidth As Double
    Friend gdDesignEase As Double
    Friend gdFStWaistLen As Double
    Friend gdBStWaistLen As Double
    Friend gdFHemlineExt As Double
    Friend gdBHemlineExt As Double
    Friend gbFDartHemInt As Boolean
    Friend gbBDartHemInt As Boolean
    Friend gdHemLength As Double
    Friend gdFHemline As Double
    Friend gdBHemline As Double
    Friend gdpFFlareAtHem As Point2d
    Friend gdpBFlareAtHem As Point2d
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
    'Notch Points at left and right armscye
    Friend gdpNotchPt1 As Point2d
    Friend gdpNotchPt2 As Point2d
    Friend gdpNotchPt3 As Point2d
    'shoulder length and shoulder length adjustment
    Friend gdFShLth As Double
    Friend gdBShldDiff As Double
    'Jeans buttonhole measurment
    Friend gdStartButton As Double
    Friend gdBStartButton As Double
    'Fly and Lightening Lengths
    Friend gdFinCFLength As Double
    Friend gdFinCBLength As Double
    'front and back crotch length
    Friend gdFCrotch As Double
    Friend gdBCrotch As Double
    '-----------------------------------------------------------------
    'Yoke Length
    Friend gdYokeLength As Double
    'Yoke waist for a front yoked jeans sides
    Friend gdYokeJeansWaist As Double
    'Ruffle length in Front Yoke
    Friend gdRuffleLength As Double
    'Straight Skirt length
    Friend gdPantSsLength As Double
    '-----------------------------------------------------------------
    Friend giInseam As Integer
    Friend gdpFArmscyeInt As Point2d
    Friend gdpBArmscyeInt As Point2d
    Friend gdFBodArcLen As Double
    Friend gdBBodArcLen As Double
    Friend gdBRaglanUpperLength As Double
    Friend gdBRaglanLowerLength As Double
    Friend gdFRaglanUpperLength As Double
    Friend gdFRaglanLowerLength As Double
    Friend gdRaglanBNeckLength As Double
    Friend gdRaglanFNeckLength As Double
    Friend gdpRaglanFMidNeck As Point2d
    Friend gdpRaglanFMidNeck2 As Point2d
    Friend gdpRaglanBMidNeck As Point2d
    Friend gdpRaglanBMidNeck2 As Point2d
    Friend gdpBArmDepth As Point2d
    Friend gdpBLowerArm As Point2d
    Friend gdpBMidArm As Point2d
    Friend gdpBMidChest As Point2d
    Friend gdpFArmDepth As Point2d
    Friend gdpFLowerArm As Point2d
    Friend gdpFMidArm As Point2d
    Friend gdpFMidChest As Point2d

    Friend gdBLowerArmLength As Double
    Friend gdFLowerArmLength As Double
    Friend gdFUpperArmLength As Double
    Friend gdBUpperArmLength As Double
    Friend gdFArmLength As Double
    Friend gdBArmLength As Double
    Friend gdBArmTop As Double
    Friend gdFArmTop As Double
    Friend gdBArmBot As Double
    Friend gdFArmBot As Double
    Friend gdFArmLine As Double
    Friend gdBArmLine As Double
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
    Friend gdSideBackXOffset As Double

    Friend gbConstPoints As Boolean

    Friend glToolID As Long

    'user specified variables
    Friend glCurrUserTool As Long
    Friend glPrevUserTool As Long
    Friend glEHandle0 As Long
    Friend dpMin As Point2d
    Friend dpMax As Point2d
    Friend PlacePoint As Point2d
    Friend giOptClickedFlag As Integer
    Friend SidePanelFlag As Integer
    '----------------------------------
    'Global CADControl that Component PatternMaking/plan,cut files will draw into
    Friend gActiveCAD As CADControl
    ''' <summary>
    ''' None of the three controls is assigned here, so each holds Nothing until a form sets it.
    ''' MirrorPiece calls gActiveCAD directly, for preview mode, layer, selection filter, SelectAll
    ''' and zoom. Called before assignment, it would raise on its first call, and its Catch would
    ''' hand the error to GeneralError.
    ''' </summary>
    Friend gsDrawFrontCAD As CADControl
    Friend gsDrawBackCAD As CADControl
    Friend giLoadChart As Integer
    Friend giPrintMarks As Integer  'toggles the Print Marks checkbox of Save as PDF
    Friend giPrintSettings As Integer   'toggles to Use printer settings and "Use Collection checkbox option
    Friend gsUpdateSetting As String ' To toggle Use Printer Setting based on chckbox and printing option

    ''' <summary>
    ''' With no initializer, these String fields are Nothing rather than empty text, unlike the path
    ''' fields at the top. Calling a String method on them before assignment throws.
    ''' </summary>
    Friend gsPathName As String     'used to save/open strength tables
    Friend gsFileName As String     'used to save/open strength tables
    Friend gsErrMsg As String      'used in error handling
    Friend gsPieceName As String   'used in error handling
    Friend gdWildCutAngle As Double     'use in error handling
    Friend giClientCount As Integer 'used in importing measures
    Friend giClientCounter As Integer  'used in importing measures
    ''' <summary>
    ''' These arrays have no bounds, like gsCollectionList, and stay Nothing until they are sized
    ''' for the imported clients.
    ''' </summary>
    Friend gsImportLastName() As String     'used in opening Client measures
    Friend gsImportFirstName() As String   ' "
    ''' <summary>
    ''' Despite its prefix, this is a String, so the entry date is kept as text and any date
    ''' arithmetic needs a conversion first.
    ''' </summary>
    Friend gdDateEntered As String  'used in saving client measures
    Friend gbLoadCatalogStyle As Boolean 'True if opening catalog style through StyleBook
    Friend gbLoadStyle As Boolean '
    Friend giPrintSaveFlag As Integer
    Friend gbCalcMeasures As Boolean
    Friend giMeasIndex As Integer

    Friend giShowWelcomeFlag As Integer 'Flagged to 1 when 'Show this screen at startup' is unchecked
    Friend giMovieFlag As Integer 'Flagged to 1 when 'Show this screen at startup' is unchecked
    Friend giGlossaryStepCounter As Integer
    Friend giNumPatterns As Integer
    Friend gsPatternNames() As String

    Friend gbArmholeFlag As Boolean
    Friend gbNeckFlag As Boolean
    Friend gbCrotchToolFlag As Boolean
    Friend giComponentFlag As Integer
    Friend giTextChangeFlag As Integer
    Friend giStepCounter As Integer

    Friend gbFlareCf As Boolean 'True = CF Dart Leg Flare Else no Flare
    Friend gbBackShoulderDart As Boolean  'True=Back shoulder Dart exist else no Back Shoulder Dart

    Friend giArmPieceType As Integer  'Sleeve piece type (Plan/Part/Cut0
    Friend giNeckPieceType As Integer  'Collar piece type (Plan/Part/Cut0
    Friend giPantPieceType As Integer  'Pant piece type (Plan/Part/Cut0
    Friend giFBodySide As Integer
    Friend giBBodySide As Integer

    Friend gbLengthChanged As Boolean  'True when a new chart/template is opened (when size change occurs)
    Friend gbFullScreenFlag As Boolean  'True when full screen request by user

    Friend gdFrontChest As Double
    Friend gdBackChest As Double
    Friend gdFrontHip As Double
    Friend gdBackHip As Double
    Friend gdFrontWaist As Double
    Friend gdBackWaist As Double
    Friend gdFKneeWidth As Double
    Friend gdBKneeWidth As Double
    Friend gdFYokeLength As Double
    Friend gdBYokeLength As Double
    Friend gdBicepWidth As Double
    Friend gdFCrotchLength As Double
    Friend gdBCrotchLength As Double

    Friend gdSleeveOverarmLength As Double

    Friend gdFWaistLength As Double
    Friend gdBWaistLength As Double

    Friend gdFinWrist As Double

    Friend gdFNeckLength As Double
    Friend gdBNeckLength As Double

    Friend gdFCapLength As Double
    Friend gdBCapLength As Double

    Friend gdFLegLength As Double
    Friend gdBLegLength As Double

    Friend gdWristCir As Double
    Friend gdSideseam As Double
    Friend gdShWrist As Double
    Friend gdThighCir As Double
    Friend gdCrotchDepth As Double
    Friend gdFSlope As Double
    Friend gdBSlope As Double

    ''' <summary>
    ''' There is one save flag per garment category, and all start False. gbSaveInfants,
    ''' gbSaveToddlers and gbSaveSwimwear belong to the same set but are declared in the other parts
    ''' of this partial module.
    ''' </summary>
    Friend gbSaveDefaults As Boolean
    Friend gbSaveSlopers As Boolean
    Friend gbSaveBlouses As Boolean
    Friend gbSaveDresses As Boolean
    Friend gbSaveJackets As Boolean
    Friend gbSaveJumpsuits As Boolean
    Friend gbSavePants As Boolean
    Friend gbSaveSheaths As Boolean
    Friend gbSaveSkirts As Boolean
    Friend gbSaveCollections As Boolean
    Friend gbSaveHistoric As Boolean

    Friend gbPrint As Boolean

    ''' <summary>
    ''' Like gsPathName, these have no initializer and stay Nothing until a form records its name,
    ''' so a String method called on them earlier throws.
    ''' </summary>
    Friend gsFormFlag As String
    Friend gsPrevFormLoadedFlag As String
    Friend giTempGarmentType As Integer
    Friend gbInternetConnection As Boolean
    Friend gbRetailMode As Boolean
    Friend gbReleaseMode As Boolean
    Friend giModuleFlag As Integer

    Friend gbShowHelp As Boolean

End Module
