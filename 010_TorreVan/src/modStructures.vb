''' <summary>
''' Everything declared in this module is shared. There is one copy of each setting for the whole
''' program, and every form reads and writes that same copy.
''' </summary>
Module modStructures

#Region "Structures"

    ''' <summary>
    ''' All of these are structures, which are value types. Assigning one to a local variable copies
    ''' it, so changes made to the copy don't reach the shared setting until the copy is assigned
    ''' back.
    ''' </summary>
    Friend udtRuleTable As NewRuleTable
    Friend udtPrintInfo As NewPrintInfo
    Friend udtShow As NewShowSetting
    Friend udtDisplay As NewDisplayRes
    Friend udtText As NewTextSetting
    Friend Obj As NewObjectSetting
    Friend udtSpecTable As NewSpecTable
    Friend udtModules As NewInstalledModules
    Friend udtStyle As NewStyle
    ''' <summary>
    ''' NewPattern holds arrays. Copying udtPatterns copies only the array references, so an edit
    ''' through the copy's PieceNames or dart arrays also changes udtPatterns.
    ''' </summary>
    Public udtPatterns As NewPattern
    Friend udtGlobal As NewGlobalSetting
    Friend udtClient As NewClient
    ''' <summary>
    ''' New on a structure only gives default values. Calc starts with every flag False, the same as
    ''' a declaration without New.
    ''' </summary>
    Friend Calc As New MeasCalculations
    Friend udtMeas As New Measures
    ''' <summary>
    ''' udtBaseMeas is a separate value from udtMeas. Assigning one to the other copies every field
    ''' at once.
    ''' </summary>
    Friend udtBaseMeas As New Measures
    Friend udtPrint As NewPrintSettings
    Friend udtCompany As NewCompanyInfo
    Friend udtReminders As NewReminders
    Friend udtOptionalChart As NewOptionalChart
    Friend udtImagePath As NewImagePath
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos

    ''' <summary>
    ''' Each flag has the same name as a Double field in Measures. Keep the two lists matched if a
    ''' field is added or renamed.
    ''' </summary>
    Friend Structure MeasCalculations

        Friend BustDepth As Boolean
        Friend BustPoint As Boolean
        Friend BraBustPt As Boolean
        Friend BraBustCir As Boolean
        Friend BustRadius As Boolean
        Friend BustMound As Boolean
        Friend BustCurve As Boolean

    End Structure

    ''' <summary>
    ''' A new Measures has every Double at 0 and every String at Nothing. An unfilled measurement
    ''' therefore reads as 0, not as missing.
    ''' </summary>
    Friend Structure Measures

        Friend ChartName As String
        Friend ChestCir As Double
        Friend Cb As Double
        Friend BWidth As Double
        Friend NeckCir As Double
        Friend WaistCir As Double
        Friend HipCir As Double
        Friend CrotchLength As Double
        Friend Height As Double
        Friend BraCupSize As String
        Friend Bicep As Double
        Friend ShWrist As Double
        Friend SeatedFigure As Boolean
        Friend Age As String 'Child, Adult
        Friend Cf As Double
        Friend FWidth As Double
        Friend FSlope As Double
        Friend ShLth As Double
        Friend BSlope As Double
        Friend UnderBust As Double
        Friend BustRadius As Double
        Friend BustDepth As Double
        Friend BustPoint As Double
        Friend BraBustPt As Double
        Friend BraBustCir As Double
        Friend BustCurve As Double
        Friend BustMound As Double
        Friend DateEntered As String
        Friend Notes As String
        Friend ChartActive As Boolean
        Friend Units As Integer 'inches or centimeters
        Friend ChartType As Integer 'Standard, Bra, ...
        Friend Photo1 As String
        Friend Photo2 As String
        Friend Photo3 As String

    End Structure

    Friend Structure NewClient

        Friend DateEntered As String 'defaults to now
        Friend CompanyName As String
        Friend FirstName As String
        Friend LastName As String
        Friend Title As String
        Friend Address1 As String
        Friend Address2 As String
        Friend City As String
        Friend Zip As String
        Friend State As String
        Friend Country As String
        Friend Telephone As String
        Friend Fax As String
        Friend Email As String 'unique and never changes, unless entered incorrectly
        Friend URL As String
        Friend Notes As String
        Friend Photo As String '(Path/Name of image file)
        Friend ChartActive As Boolean 'false would be charts left

    End Structure

    Friend Structure NewCompanyInfo

        Friend Name As String
        Friend Contact As String
        Friend Address1 As String
        Friend Address2 As String
        Friend City As String
        Friend State As String
        Friend ZipCode As String
        Friend Country As String
        Friend Website As String
        Friend Phone As String
        Friend Fax As String
        Friend Email As String
        Friend Logo As String

    End Structure

    Friend Structure NewContents

        Friend All As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend PDS As Boolean
        Friend GRD As Boolean
        Friend MTF As Boolean
        Friend LYT As Boolean
        Friend BRITELOR As Boolean
        Friend Libraries As Boolean
        Friend Specs As Boolean
        Friend Meas As Boolean
        Friend Print As Boolean

    End Structure

    Friend Structure NewDisplayRes

        Friend Width As Integer
        Friend Height As Integer

    End Structure

    Friend Structure NewGlobalSetting

        Friend Program As String 'CameoMTF
        Friend SkinName As String 'used for skin changing
        Friend ProgramTitle As String 'CameoMTF 6
        Friend LastUpdate As String '01-01-2020
        Friend HelpModule As String 'will depend on user's open module/form at time of help being called

        'these values are from the validation key and defined in the validation form
        Friend LicenseID As Integer 'version number - 6 or 7
        Friend LicensePW As String
        Friend ComputerID As Integer 'Boot HD serial number

        'these values are from the validation form but are constant
        Friend Name As String 'companyname
        Friend Telephone As String
        Friend Email As String

        'these will be set the first time the user starts the program
        'they can be changed in the information module, program preferences - system defaults
        'These will become program defaults
        Friend iUnits As Integer '0 = inches, 1 = centimeters
        ''' <summary>
        ''' Per the comments on these fields, iUnits, dUnits, sUnits, RoundUnits and sUnitsAbr all
        ''' follow one inches-or-centimeters choice. Setting one without the others leaves them
        ''' disagreeing. Example: 10 inches times 2.54 gives 25.4 cm.
        ''' </summary>
        Friend dUnits As Double '0.03937 or 2.54
        Friend sUnits As String '"" or "cm"
        Friend RoundUnits As Integer '4 inches, 1 = cm, 4 inches,
        Friend sUnitsAbr As String '" or cm
        Friend WindowState As Integer
        Friend LastOpenPath As String
        Friend LastSavePath As String
        Friend LaunchInstance As Boolean
        Friend SaveFiles As Boolean
        Friend PrintMarks As Boolean
        Friend HelpExpand As Boolean 'true = auto expand, false = else don't 
        'these values can be changed by user when program is active
        'they are temporary during a session
        'changes to which body type or which module is active must be saved
        Friend BodyType As Integer 'female, male, child, girl, boy        
        Friend StyleType As Integer 'femaleTops, femaleBottoms, femaleDresses, ... restores id/last used
        Friend ModuleType As Integer 'MTF RTW, BTW, WDR, MEN, KID, MTO, DSR, BRD, TMP
        Friend CameoModule As Integer '0 = cameo, 1 = mitsu
        Friend TabletInstalled As Boolean
        Friend MeasLabelDefaults As Boolean
        Friend OptionalDataFlag As Boolean 'use to add optional measures to RB
        Friend GetStartedTab As String 'used in frmStart
        Friend RemindBackUp As Boolean 'set when backup set
        Friend BackUpCount As Integer
        Friend Upgraded As Boolean
        Friend AutoBackup As Boolean
        Friend DefaultFolder As String 'when DistroType is set to External this will be not = ""
        ''' <summary>
        ''' This holds a list position, not the interval itself. Per the comment, 0 selects 7, 2
        ''' selects 30 and 4 selects 90. Reordering the combo's items changes what a saved value
        ''' means.
        ''' </summary>
        Friend BackUpInt As Integer '7, 14, 30, 60, 90 indexes dxE Data.cboBUInt.SelectedIndex
        Friend formMainWidth As Integer
        Friend formMainHeight As Integer
        ''' <summary>
        ''' Nothing here keeps formMainWidth and formMainHeight in step with formMainSize, or
        ''' formMainX and formMainY with formMainPt. Code that writes one form must also write the
        ''' other. The same applies to the docker, help, text and tape-measure fields below.
        ''' </summary>
        Friend formMainSize As Size
        Friend formMainX As Integer
        Friend formMainY As Integer
        Friend formMainPt As Point
        Friend formDockerX As Integer
        Friend formDockerY As Integer
        Friend formDockerPt As Point
        Friend formHelpWidth As Integer
        Friend formHelpHeight As Integer
        Friend formHelpSize As Size
        Friend formHelpX As Integer
        Friend formHelpY As Integer
        Friend formHelpPt As Point
        Friend formTextX As Integer
        Friend formTextY As Integer
        Friend formTextPt As Point
        Friend formTapeMeasX As Integer
        Friend formTapeMeasY As Integer
        Friend formTapeMeasPt As Point

    End Structure

    Friend Structure NewImagePath

        Friend Settings As String 'path for module/user specific setting
        Friend ChartPhotos As String 'path to the working photo collection
        Friend Tech As String 'path to the working sketch collection
        Friend Layouts As String 'path to layout images
        Friend Temp As String 'path to temporary images
        Friend Measurements As String

    End Structure

    Friend Structure NewInstalledModules

        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend VELROVEX As Boolean
        Friend CYVERA As Boolean
        Friend VELSANIA As Boolean
        Friend BLB As Boolean
        Friend FENTEVEX As Boolean

    End Structure

    Friend Structure NewLearning

        Friend All As Boolean
        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend LYT As Boolean
        Friend BRITELOR As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend Specs As Boolean
        Friend Libraries As Boolean
        Friend Projects As Boolean
        Friend Printing As Boolean

    End Structure

    Friend Structure NewObjectSetting

        Friend Layer As Integer
        ''' <summary>
        ''' An unset Color is Color.Empty, not black. Code that draws with it should handle that
        ''' case.
        ''' </summary>
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer

    End Structure

    Friend Structure NewOptionalChart

        Friend ShortLength As Integer
        Friend KneeLength As Integer
        Friend FloorLength As Integer
        Friend InseamLength As Integer
        Friend ElbowLength As Double
        Friend WristLength As Double
        Friend KneeDepth As Integer
        Friend UnderBust As Double
        Friend HighHipCir As Double
        Friend SideseamFloor As Integer
        Friend Meas1 As Double
        Friend Meas2 As Double
        Friend Meas3 As Double
        Friend Meas4 As Double
        Friend Meas5 As Double
        Friend Meas6 As Double
        Friend Meas7 As Double
        Friend Meas8 As Double
        Friend Meas9 As Double
        Friend Meas10 As Double
        Friend MeasText1 As String
        Friend MeasText2 As String
        Friend MeasText3 As String
        Friend MeasText4 As String
        Friend MeasText5 As String
        Friend MeasText6 As String
        Friend MeasText7 As String
        Friend MeasText8 As String
        Friend MeasText9 As String
        Friend MeasText10 As String
        Friend DMeasText1 As String
        Friend DMeasText2 As String
        Friend DMeasText3 As String
        Friend DMeasText4 As String
        Friend DMeasText5 As String
        Friend DMeasText6 As String
        Friend DMeasText7 As String
        Friend DMeasText8 As String
        Friend DMeasText9 As String
        Friend DMeasText10 As String

    End Structure

    ''' <summary>
    ''' All arrays are Nothing in a new NewPattern and must be sized with ReDim before they are
    ''' indexed. Index i in every array describes the same piece. NumPieces is a separate count, and
    ''' nothing here ties it to the array lengths.
    ''' </summary>
    Public Structure NewPattern

        Friend NumPieces As Integer
        Friend PieceNames() As String 'array of piece names as entered by user
        Friend PieceTypes() As String 'array of piece types as entered by user
        ''' <summary>
        ''' This array holds one entry per piece, and each entry is 0 or 1 as listed. A default 0
        ''' reads as front.
        ''' </summary>
        Friend BodySide() As Integer 'front = 0; back = 1; (array corresponds with piecenames)
        Friend TagsDone As Integer 'count of pieces tagged by module
        Friend NumDarts() As Integer 'all modules, created in MDM, edited in MDM, 
        Friend CenterDart() As Integer 'MDM, MPM 
        Friend NeckDart() As Integer 'MDM, MPM
        Friend ShoulderDart() As Integer 'MDM, MPM
        Friend ArmscyeDart() As Integer 'MDM, MPM
        Friend SideDart() As Integer 'MDM, MPM 
        Friend AboveWaistDart() As Integer 'MDM, MPM
        Friend BelowWaistDart() As Integer 'MDM, MPM

    End Structure

    Friend Structure NewPrintInfo

        Friend PrintData As Boolean
        Friend StyleNum As Boolean 'user option
        Friend StyleName As Boolean 'user option
        Friend StyleDate As Boolean 'print date created
        Friend ClientName As Boolean 'user option
        Friend BaseSize As Boolean 'print base size
        Friend Season As Boolean 'print season / collection
        Friend CompanyInfo As Boolean 'company name and user name
        Friend Notes As Boolean 'allow notes 

    End Structure

    Friend Structure NewPrintSettings

        Friend PrintScale As Integer
        Friend AllToBlack As Boolean
        Friend LineWidth As Integer
        Friend PrintScaleOn As Boolean
        Friend TileSelectOn As Boolean
        Friend PieceSelectOn As Boolean
        ''' <summary>
        ''' Int16 limits this to the range -32768 to 32767.
        ''' </summary>
        Friend PrintMarkStyle As Int16
        Friend PrintSetup As Boolean
        Friend PrintMarks As Boolean

    End Structure

    Friend Structure NewReminders

        Friend SaveFiles As Boolean
        Friend ReviewSummary As Boolean
        Friend PrintNoSeams As Boolean
        Friend ReviewGuideSheet As Boolean
        Friend AddNotes As Boolean
        Friend PrintMarks As Boolean
        Friend CheckUpdate As Boolean
        Friend PrintPDF As Boolean
        Friend SetFitDefaults As Boolean
        Friend SetDesignDefaults As Boolean
        Friend TakeMeas As Boolean
        Friend Reminder As Integer

    End Structure

    Friend Structure NewRuleTable

        Friend TableName As String 'filename, maybe tableid?
        Friend BaseName As String 'in standard size or removed from one client's set, not changed
        Friend ClientName As String 'if not blank or client removed, then this is a measured size in clients list of existing sizes
        Friend GradeUnits As Integer 'table units will be units from when measurement were taken
        ''' <summary>
        ''' DartTypes is Nothing until it is sized. A Boolean can hold only the two pairings named
        ''' in the comment.
        ''' </summary>
        Friend DartTypes() As Boolean ' user choice to grade them as pairs 0 = right/left, 1 = left/right (for sewing)
        Friend TableType As String 'ie created for patterns or for markers (size charts in CameoMDS), or both
        Friend Notes As String

    End Structure

    Friend Structure NewShowSetting

        Friend ShowView As Integer 'thumbnails, names, thumbnames
        Friend ShowBodyType As Integer 'female, male, child, boy, girl
        Friend ShowSeason As String 'Spring 2010, All
        Friend ShowGarmentType As String 'Tops, Null ... or All
        Friend ShowAllCharts As Boolean 'overrides showbodytype, sets to all
        Friend ShowAllStyles As Boolean 'overrides showseason, shows all seasons
        Friend ShowAllFiles As Boolean 'or showSB files selector
        Friend ShowTagsDone As Boolean
        Friend ShowNoTagsDone As Boolean
        Friend StylesExpand As Boolean
        Friend ShowStylesFlag As Integer 'created in grader, created in pds, edited in mdm, edited in mpm
        ''' <summary>
        ''' An unset ShowTo or ShowFrom holds Date.MinValue, not Nothing. A range filter has to
        ''' treat that value as "no limit" itself, or no dates will fall in range.
        ''' </summary>
        Friend ShowTo As Date 'date range filter
        Friend ShowFrom As Date 'date range filter

    End Structure

    Friend Structure NewSpecTable

        Friend TableName As String
        Friend BaseSize As String 'if blank then this spec sheet is valid as a master spec sheet
        Friend SizeCount As Integer
        ''' <summary>
        ''' SizeNames is Nothing until sized. SizeCount is stored separately, so code that resizes
        ''' SizeNames must update SizeCount as well.
        ''' </summary>
        Friend SizeNames() As String
        Friend Image1 As String
        Friend Image2 As String
        Friend Image3 As String
        Friend Comments As String

    End Structure

    Friend Structure NewStyle

        Friend StyleNum As String
        Friend StyleName As String
        Friend ClientName As String 'if composite style, then comp name, set from first piece named
        Friend StyleType As Integer '0 = single style, 1 = composite style
        Friend Season As String 'Fall 2010, Spring 2011
        Friend sGarmentType As String 'Top
        ''' <summary>
        ''' This value is derived from sGarmentType. Whenever sGarmentType changes, set this field
        ''' too.
        ''' </summary>
        Friend iGarmentType As Integer ' derived from garment type (0 = top...)
        Friend SizeRange As String
        Friend Description As String
        Friend DateCreated As String
        Friend StyleActive As Boolean 'false = style has left us
        Friend GradeMethod As Integer '0 = project grade, 1 = master table
        Friend CALRAFENGradeMethod As Boolean 'current style grade method
        Friend MGRGradeMethod As Boolean 'master grade method
        Friend CALRAFENGradingDone As Boolean 'current style has been graded with rules
        Friend MGRGradingDone As Boolean 'master style has been graded with rules
        Friend CALRAFENTableName As String 'current style rule table name
        Friend MGRTableName As String 'master style rule table name
        Friend MTFDone As Boolean
        Friend LayoutSaved As Boolean 'file saved
        Friend PatternSheet As Boolean '*
        Friend SpecSheet As Boolean '* will depend on grading method if it needs to be done
        Friend SewingSpecSheet As Boolean '*
        Friend CostSheet As Boolean
        Friend Schedule As Boolean
        Friend Sketch As String 'file name for this style number sketches
        Friend TechDrawing As String 'file name for this style number technical drawings
        ''' <summary>
        ''' Entries are separated by the | character, so a color name that contains | would split
        ''' into two entries when the string is read back.
        ''' </summary>
        Friend Colors As String 'pipe | delimted string of colors
        Friend ColorPaletteName As String 'name of selected color palette name
        Friend Notes As String
        Friend Upgraded As Boolean

    End Structure

    Friend Structure NewTextSetting

        Friend TextHeight As Double
        Friend TextAngle As Double
        Friend FontName As String
        Friend TextColor As Color
        Friend DimTextHeight As Double
        Friend PrintText As Boolean
        Friend Justify As Short

    End Structure

    Friend Structure NewVideos

        Friend All As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend PDS As Boolean
        Friend GRD As Boolean
        Friend MTF As Boolean
        Friend LYT As Boolean
        Friend BRITELOR As Boolean
        Friend Libraries As Boolean
        Friend Specs As Boolean
        Friend Meas As Boolean
        Friend Print As Boolean
        Friend Projects As Boolean

    End Structure

    ''' <summary>
    ''' The coordinates are Double, so pattern points keep the fractions that the integer
    ''' System.Drawing.Point would lose.
    ''' </summary>
    Friend Structure Point2d

        Friend X As Double
        Friend Y As Double

    End Structure
#End Region

End Module
