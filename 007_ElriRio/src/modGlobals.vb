' Holds the program's shared mutable state as module-level fields: install and data paths, style
' and component flags, measurement values, garment geometry points and the CAD controls that
' drawing code writes into. Apart from the initializers, nothing is computed here. Other modules
' assign these fields and later routines read them, so calls must run in an order that sets each
' value before it is read. For example, the armscye calculations read gdpFArmDepth and the
' shoulder points and write the armscye intersections, and the marking routines draw into
' gActiveCAD.
Imports CADEngine.NET

Module modGlobals

    Friend gdpFMidNeck As Point2d 'center point for dart intersect length at neck

    ''' <summary>
    ''' This is evaluated once when the module is first used. StartProgram appends a backslash and
    ''' the INI file name to it to find the licence file.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath

    Friend gsChartsExt As String = ".sdf"

    Friend gsStylesData As String = ""

    Friend gsLibStylesData As String = ""

    Friend gsDrawingsPath As String = ""

    Friend gsCollectionsData As String = ""

    Friend gdpCbPleatAtNeck As Point2d

    Friend gbAsymmetry As Boolean = False 'shoulder with ease

    Friend gdTempLength As Double = 0

    Friend gbSeparatePieces As Boolean = True

    Friend gdpCfWaistPt As New Point2d

    Friend gdpCbWaistPt As New Point2d

    Friend gsWinVer As String = My.Computer.Info.OSFullName

    Friend giBodySideXData As Integer = 207

    Friend gsPhotosData As String = ""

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

    Friend giGarmentType As Integer = 0

    ''' <summary>
    ''' Computed once at module initialization by modCalculations.DEG2RAD(90).
    ''' </summary>
    Friend gdRAngle As Double = modCalculations.DEG2RAD(90)

    Friend intMsgReturn As Integer = 0

    Friend gdpRollLineTop As modStructures.Point2d

    'global garment variables
    Friend gdpNeckTop As Point2d

    Friend gdpNeckBottom As Point2d

    Friend gdpCbNeck As modStructures.Point2d

    Friend gdpBDartMidNeck As Point2d

    Friend gdpDrapedFNeckPt As Point2d

    Friend gdpLeftBackDt As Point2d

    Friend gdpRightBackDt As Point2d

    Friend gdpFShldPt As Point2d

    Friend gdpBShldPt As Point2d

    Friend gdpBShoulderDtPt As Point2d

    Friend gdpCfPleatAtNeck As modStructures.Point2d

    Friend gdpFNeckPt As modStructures.Point2d

    Friend gdpBNeckPt As modStructures.Point2d

    Friend gdBodyWidth As Double

    Friend gdDesignEase As Double

    Friend gdFHemlineExt As Double

    Friend gdBHemlineExt As Double

    Friend gdCapDiff As Double

    Friend gdBicepArmDrop As Double

    Friend gdCapIncrement As Double

    'shoulder length and shoulder length adjustment
    Friend gdFShLth As Double

    Friend gdBShldDiff As Double

    'Jeans buttonhole measurment
    Friend gdStartButton As Double

    Friend gdBStartButton As Double

    'Fly and Lightening Lengths
    Friend gdFinCFLength As Double

    Friend gdFinCBLength As Double

    '-----------------------------------------------------------------
    Friend giInseam As Integer

    Friend gdpFArmscyeInt As Point2d

    Friend gdpBArmscyeInt As Point2d

    Friend gdpRaglanFMidNeck As Point2d

    Friend gdpBArmDepth As Point2d

    Friend gdpFArmDepth As Point2d

    ''' <summary>
    ''' SeparatePieces overwrites both offsets with its move vector whenever it is called for layer
    ''' 104 or 112, even when no entity was selected and nothing moved.
    ''' </summary>
    Friend gdSloperXOffset As Double

    Friend gdSloperYOffset As Double

    Friend glEHandle0 As Long

    '----------------------------------
    'Global CADControl that Component PatternMaking/plan,cut files will draw into
    Friend gActiveCAD As CADControl

    Friend gsDrawFrontCAD As CADControl

    Friend gsDrawBackCAD As CADControl

    Friend gsPieceName As String   'used in error handling

    Friend gbLoadStyle As Boolean '

    Friend giComponentFlag As Integer

    Friend gbFlareCf As Boolean 'True = CF Dart Leg Flare Else no Flare

    Friend gbBackShoulderDart As Boolean  'True=Back shoulder Dart exist else no Back Shoulder Dart

    Friend giFBodySide As Integer

    Friend giBBodySide As Integer

    Friend gdFrontChest As Double

    Friend gdBackChest As Double

    Friend gdFrontHip As Double

    Friend gdBackHip As Double

    Friend gdFNeckLength As Double

    Friend gdBNeckLength As Double

    Friend gdBLegLength As Double

    Friend gdWristCir As Double

    Friend gdSideseam As Double

    Friend gdShWrist As Double

    Friend gdFSlope As Double

    ''' <summary>
    ''' StartProgram sets gbReleaseMode to True and sets gbInternetConnection from
    ''' IsConnectionAvailable. StatusChanged sets gbRetailMode and forces it to False when the
    ''' licence ID is 0 or the password is empty. SeparatePieces returns early only when both
    ''' gbReleaseMode and gbSeparatePieces are False.
    ''' </summary>
    Friend gbInternetConnection As Boolean

    Friend gbRetailMode As Boolean

    Friend gbReleaseMode As Boolean

End Module
