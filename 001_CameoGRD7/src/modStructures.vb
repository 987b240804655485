''' <summary>
''' Every udt variable here is a module-level field, so there is one shared instance for the whole
''' program. The module has no access modifier, so it is Friend, and even the Public members below
''' can only be reached inside this assembly.
''' </summary>
Module modStructures

    '**********************************************************************************
    '  This MODULE contains all the STRUCTURES used to define variables & arrays
    '  in the Cameo program.
#Region " ***  Declarations  *** "

    ' define a globals structure to use for global varibale definitions
    Friend Structure NewGlobalSetting
        ''' <summary>
        ''' Structures are value types. Assigning one to another variable, or passing it ByVal,
        ''' copies the fields, so changes made to the copy never reach the shared udt. Array fields
        ''' are the exception: the copy still points at the same array.
        ''' </summary>
        Dim Program As String 'CAMEO program inication
        Dim SkinName As String 'name of the Devex Skin to use - defined in PDS
        Dim ProgramTitle As String 'Splash & main window titles for product
        Dim LastUpdate As String 'Last date program was updated 
        Dim HelpModule As String 'this is the help PDF file name
        Dim LicenseID As Integer 'base software license #
        Dim LicensePW As String 'base software password
        Dim ComputerID As Integer 'computer security code used to generate license & password
        Dim Name As String 'user name
        Dim Telephone As String 'customer's phone number
        Dim Email As String 'customer's email address
        Dim iUnits As Integer 'unit flag for all secondary units in pds tables
        Dim dUnits As Double 'unit value for unit conversions
        Dim sUnits As String 'string value for display of master units 
        Dim RoundUnits As Integer 'least increment for true values in measurements
        Dim sUnitsAbr As String 'string value for display of units abbreviation 
        Dim WindowState As Integer 'flag for whether windows are maximized or not
        Dim LastOpenPath As String 'defines last open folder used
        Dim LastSavePath As String 'defines last save as folder used
        Dim LaunchInstance As Boolean
        Dim SaveFiles As Boolean 'If True always save files without asking
        Dim BodyType As Integer 'type of human body 
        Dim ModuleType As Integer 'type of pattern ( base, warmer, polo, dress shirt.... )
        Dim CameoModule As Integer ' this is the one for setting Caseline Value
        Dim StyleType As Integer 'The Style Value of GRD
        Dim GradingType As Integer
        Dim TabletInstalled As Boolean 'if tablets ARE installed, always assume its true.
        Dim HelpExpand As Boolean 'whether help expanded or not
        Dim RemindBackUp As Boolean 'Reminder to Backup CAMEO data files
        ''' <summary>
        ''' This is an Integer, so incrementing it past 2,147,483,647 raises an OverflowException
        ''' while overflow checks are on.
        ''' </summary>
        Dim BackUpCount As Integer 'Keeps track of how many times measurements have been changed - to see when to back up
        Dim Upgraded As Boolean 'If True, program has been upgraded
        Dim MeasLabelDefaults As Boolean 'If True, default labels replace any custom ones from previous version
        Dim OptionalDataFlag As Boolean 'If True, has been updated and optional data fields created
        Dim AutoBackup As Boolean
        Dim DefaultFolder As String 'Default CAMEO folder path - on C: drive
        Dim BackUpInt As Integer

        'form parameters - added to save settings on a global basis between sessions 4/18/17
        Dim formMainWidth As Integer 'frmMain width - global setting, initial default is small for 1024 display 
        Dim formMainHeight As Integer 'frmMain height - global setting, initial default is small for 1024 display
        Dim formMainSize As Size 'frmMain size - global setting, initial default is small for 1024 display
        Dim formMainX As Integer 'frmMain horizontal position - global setting
        Dim formMainY As Integer 'frmMain vertical position - global setting
        ''' <summary>
        ''' Size and Point stay at 0,0 until assigned. That value cannot tell a saved top-left
        ''' position from one that was never set.
        ''' </summary>
        Dim formMainPt As Point 'frmMain upper left corner point - global setting

        ''' <summary>
        ''' The same applies to every window below. The X and Y integers and the Point hold one
        ''' position twice and must be written together.
        ''' </summary>
        Dim formDockerX As Integer 'frmDocker horizontal position - global setting
        Dim formDockerY As Integer 'frmDocker vertical position - global setting
        Dim formDockerPt As Point 'frmDocker upper left corner point - global setting

        Dim formHelpWidth As Integer 'FormHelp width - global setting, initial default is small for 1024 display
        Dim formHelpHeight As Integer  'FormHelp height - global setting, initial default is small for 1024 display
        Dim formHelpSize As Size 'FormHelp size - global setting, initial default is small for 1024 display
        Dim formHelpX As Integer 'FPH horizontal position - global setting
        Dim formHelpY As Integer 'FPH vertical position - global setting
        Dim formHelpPt As Point 'FPH upper left corner point - global setting

        Dim formTextX As Integer 'frmText horizontal position - global setting
        Dim formTextY As Integer 'frmText vertical position - global setting
        Dim formTextPt As Point 'FormText upper left corner point - global setting

        Dim formTapeMeasX As Integer 'frmTapeMeasurements horizontal position - global setting
        Dim formTapeMeasY As Integer 'frmTapeMeasurements vertical position - global setting
        Dim formTapeMeasPt As Point 'frmTapeMeasurements upper left corner point - global setting
    End Structure
    Friend udtGlobal As NewGlobalSetting

    'This structure is used to define the print options.
    Friend Structure NewPrintInfo
        ''' <summary>
        ''' Every flag starts False, so a new udtPrintInfo has every item switched off until the
        ''' record is loaded.
        ''' </summary>
        Dim PrintData As Boolean 'whether to include user's data in printouts
        Dim StyleNum As Boolean 'whether to print Style Number on pattern
        Dim StyleName As Boolean 'whether to print Style Name on pattern
        Dim StyleDate As Boolean 'whether to print Style Date on pattern
        Dim SizeRange As Boolean 'whether to print Size Range on pattern
        Dim BaseSize As Boolean 'whether to print Base Size on pattern
        Dim Season As Boolean 'whether to print Season on pattern
        Dim CompanyInfo As Boolean 'whether to print MDCompany Name & Logo on pattern
        Dim Notes As Boolean 'whether to print Style Notes on pattern
    End Structure
    Friend udtPrintInfo As NewPrintInfo

    'This structure is used to define the show settings.
    Friend Structure NewShowSetting
        Dim ShowView As Integer
        Dim ShowBodyType As Integer
        Dim ShowSeason As String
        Dim ShowGarmentType As String
        Dim ShowAllCharts As Boolean
        Dim ShowAllStyles As Boolean
        Dim ShowAllFiles As Boolean
        Dim ShowTagsDone As Boolean
        Dim ShowNoTagsDone As Boolean
        Dim StylesExpand As Boolean
        Dim ShowGradeMethod As String
        Dim ShowStylesFlag As Integer
        ''' <summary>
        ''' These dates start at Date.MinValue until assigned. Code that filters by them must set
        ''' both first.
        ''' </summary>
        Dim ShowTo As Date
        Dim ShowFrom As Date
    End Structure
    Friend udtShow As NewShowSetting

    'this structure is used to store default image paths to make sure are good
    Friend Structure NewImagePath
        Dim Settings As String
        Dim ChartPhotos As String
        Dim Tech As String
        Dim Layouts As String
        Dim Temp As String
        Dim Measurements As String
    End Structure
    Friend udtImagePath As NewImagePath

    'This structure is used to define the display resolution available to the user.
    Friend Structure NewDisplayRes
        Dim Width As Integer 'global value for screen width 
        Dim Height As Integer 'global value for screen height
    End Structure
    Friend udtDisplay As NewDisplayRes

    'define structure used for table of GRD RULE files
    Friend Structure NewRuleTable
        Dim TableName As String 'name of table (new name)
        Dim GradeMethod As Integer 'either MultiSize = 1 or ComponentSize = 0
        Dim SizeRangeName As String 'name of SIZE RANGE - either new one in RULE file OR SIZE RANGE selected from drop-down menu
        Dim BaseChartName As String 'name of MEASUREMENTS file - matches MEASUREMENT file in datbase of CAMEO CHARTS
        Dim BaseSizeName As String 'name of BASE SIZE - from BaseChart measurements file AKA 10
        ''' <summary>
        ''' SizeCount is stored separately from Sizes, and nothing here ties it to the array length.
        ''' Both must be updated together, and iBaseSize must stay a valid index into Sizes.
        ''' </summary>
        Dim SizeCount As Integer 'number of sizes in this table
        ''' <summary>
        ''' Sizes and DartTypes are Nothing until ReDim'd. Reading them on a new record throws a
        ''' NullReferenceException.
        ''' </summary>
        Dim Sizes() As String 'array for list of sizes in SIZE RANGE
        Dim iBaseSize As Integer 'stores the actual index value of the base size used
        Dim GradeUnits As Integer 'unit code for grading rules in this table
        Dim DartTypes() As Boolean 'stores whether to make dart grading visible or invisible for 8 dart locations
        Dim TableType As String 'stores any type of Spec Import notes where collected
        Dim Notes As String 'not used yet
    End Structure
    Friend udtRuleTable As NewRuleTable

    'FULL SIZE RANGE TABLE LIBRARY STRUCTURE
    'This structure is used for storing one SIZE RANGE at a time, in an array, for use in all CAMEO modules.
    'Information is filled from an XML file SizeRanges.xml - for each size range on Style Record list.
    Friend Structure NewSizeRange
        Dim SizeRangeName As String 'name of table - on style record
        Dim BaseSizeName As String 'string value for base size - AKA 10
        ''' <summary>
        ''' For example, Sizes 6, 8, 10, 12, 14, 16, 18, 20 with BaseSizeName "10" gives a SizeCount
        ''' of 8. If Sizes is filled from index 0, iBaseSize is 2.
        ''' </summary>
        Dim iBaseSize As Integer 'index number for which of the indiv sizes is the base size
        Dim Sizes() As String  'list of individual sizes ( AKA - 6 8 10 12 14 16 18 20 )
        ''' <summary>
        ''' Colors holds one entry per size and must keep the same length and order as Sizes. Both
        ''' arrays are Nothing until sized.
        ''' </summary>
        Dim Colors() As Color 'list of color values for each size - can be changed by user
        Dim SizeCount As Integer
    End Structure
    ''' <summary>
    ''' This holds one size range at a time, so loading another replaces the previous one. A copy of
    ''' it shares its Sizes and Colors arrays.
    ''' </summary>
    Friend udtSizeRange As NewSizeRange
    '01/10/08 replaced all BASE SIZE references to INTEGER value to string value
    '01/13/10 added option for userdefinedsize range 

    'define new structure for text settings for GRD labels.
    'The various label settings are read in from the TXT file into this structure.
    Friend Structure NewTextSetting
        Dim TextHeight As Double 'height of text for labels
        Dim TextAngle As Double 'angle of text for labels (usually 0)
        Dim FontName As String 'type face of text for labels
        Dim TextColor As Drawing.Color 'color of text for labels
        Dim DimTextHeight As Double 'height of text on dimension lines - not currently used. 
        Dim PrintText As Boolean 'used for not yet implemented notes labels.
        Dim Justify As Integer ''Justify defines text justification relative to reference point
    End Structure
    Friend udtText As NewTextSetting 'Definition of udt type based on above structure.

    ' design a new UDT to use for the specs table files.
    Friend Structure NewSpecTable
        Dim TableName As String 'name of spec table
        Dim BaseSize As String 'name of base size used on fit model
        ''' <summary>
        ''' As with size ranges, SizeCount and SizeNames are separate and must be updated together.
        ''' SizeNames is Nothing until sized.
        ''' </summary>
        Dim SizeCount As Integer 'number of sizes listed
        Dim SizeNames() As String 'names of each size used in sizeing table
        Dim Image1 As String 'path name for sketch of garment and SSD figure
        Dim Image2 As String 'path name for template / secondary image
        Dim Image3 As String 'path name for tertiary template 
        Dim Comments As String 'bottom comments if any defined.
    End Structure
    Friend udtSpecTable As NewSpecTable

    ' design a new UDT to house info on installed modules
    Friend Structure NewInstalledModules
        ''' <summary>
        ''' Every flag starts False, so a fresh udtModules reports no module installed until it is
        ''' filled.
        ''' </summary>
        Dim PDS As Boolean
        Dim MTF As Boolean
        Dim GRD As Boolean
        Dim VELROVEX As Boolean
        Dim CYVERA As Boolean
        Dim VELSANIA As Boolean
        Dim BLB As Boolean
        Dim FENTEVEX As Boolean
    End Structure
    Friend udtModules As NewInstalledModules

    ' design a new UDT to house info on a style
    Friend Structure NewStyle
        ''' <summary>
        ''' The length limits noted for StyleNum and StyleName are not enforced by this structure.
        ''' They must be applied wherever the values are entered or stored.
        ''' </summary>
        Dim StyleNum As String 'style can take on various letter & number combos up to 10 char of user's choosing
        Dim StyleName As String 'descriptive style name, must be unique and can be up to 20 char
        Dim ClientName As String 'name of client company for which designer is creating style
        Dim StyleType As Integer 'flag to determine if pattern is base, derived or tech drawing variation
        Dim Season As String 'name of fashion season
        Dim sGarmentType As String 'original version as a string
        Dim iGarmentType As Integer 'list of different types of garments available
        Dim SizeRange As String 'name of full size range to be used - initially Numeric, but expandable by user
        Dim Description As String 'used to describe additional design notes
        ''' <summary>
        ''' DateCreated is text, so comparing or sorting it orders by characters, not by calendar.
        ''' The same holds for DateEntered in the client and measurement records.
        ''' </summary>
        Dim DateCreated As String 'current date computer provides by default if set up properly.
        Dim StyleActive As Boolean 'determines where a style appears on the directory tree - after Graded for Production, Archived OR Available
        Dim GradeMethod As Integer 'if base pattern, Grading Method defined here and reflects in all other places in the program
        Dim CALRAFENGradeMethod As Boolean 'tests if table has been chosen if switching to CALRAFEN grading method
        Dim MGRGradeMethod As Boolean 'tests if table has been chosen if switching to MGR grading method
        Dim CALRAFENGradingDone As Boolean 'status flag, need to complete grading & pattern templates step
        Dim MGRGradingDone As Boolean 'status flag, need to complete grading & pattern templates step
        Dim CALRAFENTableName As String 'keeps correct CALRAFEN table name if applicable & updates w/in program
        Dim MGRTableName As String 'keeps correct MGR table name if applicable & updates w/in program
        Dim MTFDone As Boolean 'For base patterns - tests if Half Pattern Body done in MTF AND selection of garments completed
        Dim LayoutSaved As Boolean 'used to flag if set of layout templates has been placed in database
        Dim PatternSheet As Boolean 'used to flag if patter sheet has been placed in database
        Dim SpecSheet As Boolean 'Has sizing specification table which includes SSD measurement table been used on style
        Dim SewingSpecSheet As Boolean 'not used anymore -- Had sewing specification sheet for production been put in database
        Dim CostSheet As Boolean 'not used anymore - An early production model sheet created
        Dim Schedule As Boolean ' provides for scheduling to finish a particular style pattern
        Dim Sketch As String 'path name for design sketch
        Dim TechDrawing As String 'path name for tech drawing if necessary
        Dim Colors As String 'color name or color matching if necessary
        Dim ColorPaletteName As String 'name of preplanned colors from designer
        Dim Notes As String
        Dim Upgraded As Boolean 'if True style record has been upgraded
    End Structure
    Friend udtStyle As NewStyle

    ' design UDT for patterns - arrays for number and type
    Public Structure NewPattern
        ''' <summary>
        ''' PieceNames, PieceTypes, BodySide and NumDarts each hold one entry per piece at the same
        ''' index, and NumPieces gives the count. All of them must be resized together.
        ''' </summary>
        Dim NumPieces As Integer 'actual number of pieces to match array sizes
        ''' <summary>
        ''' Every array in this structure is Nothing until ReDim'd. A copy of udtPatterns shares
        ''' these arrays, so changing an element through the copy also changes udtPatterns.
        ''' </summary>
        Dim PieceNames() As String 'stores names of pieces
        Dim PieceTypes() As String 'stores TXT or PLT type of pieces
        Dim BodySide() As Integer 'defines if pieces should be left side, right side, both, whatever
        Dim TagsDone As Integer 'breaking changes required for next version. Not backward compatible.
        Dim RulesDone As Integer 'if design has been through GRD OR CutOuts have NOT been defined
        Dim NumDarts() As Integer 'stores howmany darts in each piece
        Dim CenterDart() As Integer 'stores the intersectionID of center dart
        Dim NeckDart() As Integer 'stores the intersectionID of neck dart
        Dim ShoulderDart() As Integer 'stores the intersectionID of shoulder dart
        Dim ArmscyeDart() As Integer 'stores the intersectionID of armscye dart
        Dim SideDart() As Integer 'stores the intersectionID of side dart
        Dim AboveWaistDart() As Integer 'stores the intersectionID of dart through ABOVE waist
        Dim BelowWaistDart() As Integer 'stores the intersectionID of dart through BELOW waist
    End Structure
    Public udtPatterns As NewPattern

    'define new variables used to store print settings.
    Friend Structure NewPrintSettings
        Dim PrintScale As Integer 'used for scale down to other paper size with Caelus GRD Only module
        Dim AllToBlack As Boolean 'used to determine whether to set all objects to black for printing
        Dim LineWidth As Integer 'currently used for setting dimension line width. May use later to set line widths in layouts.
        Dim PrintScaleOn As Boolean
        Dim TileSelectOn As Boolean 'used to define if tiling is manual or automatic (no collisions -not yet supported)
        Dim PieceSelectOn As Boolean 'used to define printing seams only - no notches, or all objects
        Dim PrintMarkStyle As Short 'used to set printing of registration marks for tiling - not currently usable!
        Dim PrintSetup As Boolean 'tests if all printer setup has been completed
        Dim PrintMarks As Boolean ' if True then PlotMark dimensions are on, if false, they are off.
    End Structure
    Friend udtPrint As NewPrintSettings

    'define variables used to store client data information
    Friend Structure NewClient
        Dim DateEntered As String 'date first entered by user
        Dim CompanyName As String 'name of client's company on record
        Dim FirstName As String 'first name of client's primary contact
        Dim LastName As String  'last name of client's primary contact
        Dim Title As String  'title of client's primary contact
        Dim Address1 As String 'street address of client company
        Dim Address2 As String 'extra street address of client company
        Dim City As String 'city of client company
        Dim Zip As String 'Zip code of client company
        Dim State As String 'state/province of client company
        Dim Country As String 'country of client company
        Dim Telephone As String 'phone number of client company
        Dim Fax As String 'fax of client company
        Dim Email As String 'email of primary client company contact
        Dim URL As String 'web url of client's company
        Dim Notes As String
        Dim Photo As String 'file path of client loaded logo - if desired
        Dim ChartActive As Boolean 'whether chart is current & available or historical
    End Structure
    Friend udtClient As NewClient

    ' define UDT for DESIGNER's ownCOMPANY INFO - for the printing info block in lower corner of layouts
    Friend Structure NewCompanyInfo
        Dim Name As String
        Dim Contact As String
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim State As String
        Dim ZipCode As String
        Dim Country As String
        Dim Website As String
        Dim Phone As String
        Dim Fax As String
        Dim Email As String
        Dim Logo As String
    End Structure
    Friend udtCompany As NewCompanyInfo

    'udt for default object settings from Intellicast
    Friend Structure NewObjectSetting
        Dim Layer As Integer
        Dim Color As Color
        Dim style As Integer
        Dim Width As Integer
        Dim Type As Integer
    End Structure
    Friend Obj As NewObjectSetting

    ''' <summary>
    ''' The seven flags share their names with optional measurement fields in Measures. UnderBust
    ''' has no flag here.
    ''' </summary>
    Friend Structure MeasCalculations
        Dim BustDepth As Boolean
        Dim BustPoint As Boolean
        Dim BraBustPt As Boolean
        Dim BraBustCir As Boolean
        Dim BustRadius As Boolean
        Dim BustMound As Boolean
        Dim BustCurve As Boolean
    End Structure
    Friend Calc As MeasCalculations

    ' define UDT for measurements
    Friend Structure Measures
        Dim ChartName As String
        Dim ChestCir As Double
        Dim BWidth As Double
        Dim NeckCir As Double
        Dim WaistCir As Double
        Dim HipCir As Double
        Dim CrotchLength As Double
        Dim Height As Double
        Dim BraCupSize As String
        Dim Cf As Double
        Dim FWidth As Double
        Dim FSlope As Double
        Dim ShLth As Double
        Dim Cb As Double
        Dim BSlope As Double
        Dim Bicep As Double
        Dim ShWrist As Double
        Dim SeatedFigure As Boolean
        ' optional measurements 
        Dim UnderBust As Double
        Dim BustRadius As Double
        Dim BustDepth As Double
        Dim BustPoint As Double
        Dim BraBustPt As Double
        Dim BraBustCir As Double
        Dim BustCurve As Double
        Dim BustMound As Double
        'Optional fields
        Dim Age As String
        Dim DateEntered As String
        Dim Notes As String
        Dim ChartActive As Boolean
        Dim Units As Integer
        Dim ChartType As Integer
        Dim Photo1 As String 'path for 1st fit photo
        Dim Photo2 As String 'path for 2nd fit photo
        Dim Photo3 As String 'path for 3rd fit photo
    End Structure
    ''' <summary>
    ''' udtMeas and udtBaseMeas are separate instances. Measures has no array fields, so assigning
    ''' one to the other gives a fully independent copy.
    ''' </summary>
    Friend udtMeas As Measures
    Friend udtBaseMeas As Measures

    'This udt is used to store all the various fields & values for the new ASTM table
    Friend Structure NewASTMTable
        Dim version As String
        Dim Author As String
        Dim CreationDate As String
        Dim CreationTime As String
        Dim Units As String
        Dim UnitFormat As String
        Dim TableName As String
        Dim SampleSize As String 'base size
        ''' <summary>
        ''' SizeCount is a number while the sizes themselves sit in the single string SizeList.
        ''' Nothing here keeps the count in step with that list.
        ''' </summary>
        Dim SizeCount As Integer
        Dim SizeList As String
        Dim Product As String
    End Structure
    Friend udtASTMTable As NewASTMTable

    'create a new UDT  for cameo and passing objects to either CLC or MEASURE
    Friend Structure NewCameoObjectSettings
        'cameo settings
        Dim CEStyle As Integer 'Line Style 
        Dim CEWidth As Integer 'Line Width
        Dim CEColor As Color 'Color
        'seam line = seam
        Dim SEStyle As Integer
        Dim SEWidth As Integer
        Dim SEColor As Color
        'outline = Boundary
        Dim OEStyle As Integer
        Dim OEWidth As Integer
        Dim OEColor As Color
        'internal
        Dim IEStyle As Integer
        Dim IEWidth As Integer
        Dim IEColor As Color
        'grainLine
        Dim GEStyle As Integer
        Dim GEWidth As Integer
        Dim GEColor As Color
        'Dart Leg
        Dim DEWidth As Integer
        Dim DEStyle As Integer
        Dim DEColor As Color
        'fold-line
        Dim FEWidth As Integer 'Line Width
        Dim FEStyle As Integer 'Line Style 
        Dim FEColor As Color 'Color
        'notches
        Dim NEWidth As Integer 'Line Width
        Dim NEColor As Color 'Color
        'drill hole 
        Dim DHWidth As Integer 'Line Width 
        Dim DHColor As Color 'Color
        'symbol
        Dim SYWidth As Integer 'Line Width 
        Dim SYColor As Color 'Color
    End Structure
    Friend objCameo As NewCameoObjectSettings

    'define new UDT for reminder notes
    Friend Structure NewReminders
        Dim SaveFiles As Boolean 'System Manager - General Preferences
        Dim ReviewSummary As Boolean 'welcome to cameo screen - last updates
        Dim PrintNoSeams As Boolean 'print setup screen - not pattern seams
        Dim ReviewGuideSheet As Boolean 'Add Style screen - review guide sheet
        Dim AddNotes As Boolean 'Add Style screen - Notes field
        Dim PrintMarks As Boolean 'Print setup screen - register or plotmark option
        Dim CheckUpdate As Boolean 'Program software update check
        Dim PrintPDF As Boolean
        Dim TakeMeas As Boolean 'tape measurement zoom for BraBustPt
        Dim Reminder As Integer 'A numeric variable for keeping track of how many reminders have been shown
    End Structure
    Friend udtReminders As NewReminders

    'This structure contains info for optional data fields.
    Friend Structure NewOptionalChart

        ''' <summary>
        ''' These lengths and depths are Integer while the other sizes are Double. A Double
        ''' converted into one of them rounds to the nearest whole number with ties to even, so 2.5
        ''' becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Public ShortLength As Integer
        Public KneeLength As Integer
        Public FloorLength As Integer
        Public InseamLength As Integer
        Public ElbowLength As Double
        Public WristLength As Double
        Public KneeDepth As Integer
        ''' <summary>
        ''' UnderBust also exists in Measures. The two fields are separate, and nothing here copies
        ''' one to the other.
        ''' </summary>
        Public UnderBust As Double
        Public HighHipCir As Double
        Public SideseamFloor As Integer

        ''' <summary>
        ''' DMeasText1 describes Meas1, and the three numbered sets run 1 to 10 in parallel. A slot
        ''' added to or removed from one set needs the matching change in the other two.
        ''' </summary>
        Public Meas1 As Double
        Public Meas2 As Double
        Public Meas3 As Double
        Public Meas4 As Double
        Public Meas5 As Double
        Public Meas6 As Double
        Public Meas7 As Double
        Public Meas8 As Double
        Public Meas9 As Double
        Public Meas10 As Double

        Public MeasText1 As String
        Public MeasText2 As String
        Public MeasText3 As String
        Public MeasText4 As String
        Public MeasText5 As String
        Public MeasText6 As String
        Public MeasText7 As String
        Public MeasText8 As String
        Public MeasText9 As String
        Public MeasText10 As String

        Public DMeasText1 As String ' Description  for Meas1
        Public DMeasText2 As String
        Public DMeasText3 As String
        Public DMeasText4 As String
        Public DMeasText5 As String
        Public DMeasText6 As String
        Public DMeasText7 As String
        Public DMeasText8 As String
        Public DMeasText9 As String
        Public DMeasText10 As String

    End Structure
    Friend udtOptionalChart As NewOptionalChart

    ' design a new UDT for different MTF learning topics
    Friend Structure NewLearning
        ''' <summary>
        ''' All is a separate flag, and nothing in this structure sets or clears the others when it
        ''' changes. NewVideos and NewContents work the same way.
        ''' </summary>
        Dim All As Boolean
        Dim PDS As Boolean
        Dim MTF As Boolean
        Dim GRD As Boolean
        Dim LYT As Boolean
        Dim BRITELOR As Boolean
        Dim SysMgr As Boolean
        Dim StyleMgr As Boolean
        Dim Specs As Boolean
        Dim Libraries As Boolean
        Dim Projects As Boolean
        Dim Printing As Boolean
    End Structure
    Friend udtLearning As NewLearning

    Friend Structure NewVideos
        Dim All As Boolean
        Dim SysMgr As Boolean
        Dim StyleMgr As Boolean
        Dim PDS As Boolean
        Dim GRD As Boolean
        Dim MTF As Boolean
        Dim LYT As Boolean
        Dim BRITELOR As Boolean
        Dim Libraries As Boolean
        Dim Specs As Boolean
        Dim Meas As Boolean
        Dim Print As Boolean
        Dim Projects As Boolean
    End Structure
    Friend udtVideos As NewVideos

    'design a new UDT for structure of Contents form functions
    Friend Structure NewContents
        Dim All As Boolean
        Dim SysMgr As Boolean
        Dim StyleMgr As Boolean
        Dim PDS As Boolean
        Dim GRD As Boolean
        Dim MTF As Boolean
        Dim LYT As Boolean
        Dim BRITELOR As Boolean
        Dim Libraries As Boolean
        Dim Specs As Boolean
        Dim Meas As Boolean
        Dim Print As Boolean
    End Structure
    Friend udtContents As NewContents

    'This udt is used to define the structure for SELECTION FILTERS - that are used to select 
    'a specific type of object on the screen
    Friend Structure NewSelectionFilter
        ''' <summary>
        ''' Kind is the only field not shared with NewObjectSetting. The other five match it by name
        ''' and type.
        ''' </summary>
        Dim Kind As Integer 'for selection of a specific type of object
        Dim Layer As Integer
        ''' <summary>
        ''' An unset Color is Color.Empty, which does not equal Color.Black or any other named
        ''' color. Set it before comparing.
        ''' </summary>
        Dim Color As Color
        Dim style As Integer
        Dim Width As Integer
        Dim Type As Integer
    End Structure
    Friend SelFilter As NewSelectionFilter

    'set colors to menu global settings by kind of object drawn
    Friend colBoundary As Color
    Friend colSewLine As Color
    Friend colInternalLine As Color
    Friend colInternalCutOut As Color
    Friend colDartLeg As Color
    Friend colGrainLine As Color
    Friend colFoldline As Color
    Friend colNotches As Color
    Friend colSymbols As Color
    Friend colDrillHole As Color

    ' define new UDT for dimensions
    Friend Structure Point2d
        ''' <summary>
        ''' X and Y are Double, unlike the Integer coordinates of System.Drawing.Point, so
        ''' fractional positions are kept without rounding.
        ''' </summary>
        Dim X As Double
        Dim Y As Double
    End Structure

#End Region

End Module
