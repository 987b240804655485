''' <summary>
''' Declares the program's shared data shapes and module-level instances of them, so any code in the
''' assembly can read and write settings, client and company details, body measurements, style
''' choices and layout data without passing them as arguments. Because a VB Module's members are
''' implicitly Shared, each field declared at the top exists once for the whole running program.
''' Every structure except Point2d has at least one such instance. Every type here is a Structure,
''' so assigning one of these fields to a local variable copies it. Changes made to that copy reach
''' the shared instance only when the copy is assigned back. No procedures are declared here, so
''' each field's contents depend entirely on the order in which other code writes and reads it.
''' </summary>
Module modStructures

    ''' <summary>
    ''' Each of these fields starts with every member at its type's default: 0 for numbers, False
    ''' for Booleans, and Nothing for strings and arrays. Code that reads a field before anything
    ''' has filled it gets those defaults rather than an error.
    ''' </summary>
    Friend udtGlobal As NewGlobalSetting
    Friend udtShow As NewShowSettings
    Friend udtModules As NewInstalledModules
    Friend udtDisplay As NewDisplayRes
    Friend udtClient As NewClient
    Friend udtPrint As NewPrintSettings
    Friend udtSetting As NewStyleSetting
    Friend udtStyle As NewStyle
    Friend udtStyleText As NewStyleText
    Friend udtText As NewTextSetting
    Friend udtAccess As NewAccessorySetting
    Friend udtCompany As NewCompanyInfo
    Friend udtOptionalChart As NewOptionalChart
    ''' <summary>
    ''' Copying udtLayout to another variable duplicates its scalar fields, but the Layouts array is
    ''' a reference. Both copies then point at the same array, so writing an element through either
    ''' copy is visible in the other.
    ''' </summary>
    Friend udtLayout As newLayoutDetails
    Friend udtImagePath As NewImagePath
    Friend udtReminders As NewReminders
    Friend Obj As NewObjectSetting
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos
    ''' <summary>
    ''' For a Structure, "= Nothing" resets every field to its default rather than leaving the
    ''' variable null. Calc, udtMeas and udtBaseMeas therefore start in the same state as the fields
    ''' above that have no initializer.
    ''' </summary>
    Friend Calc As MeasCalculations = Nothing
    ''' <summary>
    ''' udtMeas and udtBaseMeas are independent values of the same type. A statement such as udtMeas
    ''' = udtBaseMeas copies every field, and later edits to one leave the other unchanged.
    ''' </summary>
    Friend udtMeas As Measures = Nothing
    Friend udtBaseMeas As Measures = Nothing

    ''' <summary>
    ''' Its seven Boolean flags have the same names as seven Double fields of Measures (BustDepth
    ''' through BustCurve). Nothing in either structure links a flag to its same-named value, so
    ''' each must be set separately.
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
    ''' It mixes numeric measurements with text. Age, BraCupSize and DateEntered are Strings, so no
    ''' numeric or date checking happens when they are stored, and any arithmetic on them needs an
    ''' explicit conversion first.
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
        Friend Age As String
        Friend Cf As Double
        Friend FWidth As Double
        Friend ShLth As Double
        Friend FSlope As Double
        Friend BSlope As Double
        Friend UnderBust As Double
        ''' <summary>
        ''' These Doubles default to 0. On the field alone, a measurement of zero cannot be told
        ''' apart from one that was never entered.
        ''' </summary>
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
        ''' <summary>
        ''' Units here is separate from udtGlobal.iUnits, so a Measures value keeps whatever Units
        ''' it was given even after the global unit setting changes.
        ''' </summary>
        Friend Units As Integer
        Friend ChartType As Integer
        Friend SeatedFigure As Boolean
        ''' <summary>
        ''' The three photo fields are Nothing until assigned. VB's Len(Photo1) returns 0 for
        ''' Nothing, but calling Photo1.Length on an unset field throws a NullReferenceException.
        ''' </summary>
        Friend Photo1 As String
        Friend Photo2 As String
        Friend Photo3 As String
    End Structure
    ''' <summary>
    ''' Eight Doubles (Height through OpenWidth) each have a Boolean of the same name prefixed with
    ''' b. The structure does not tie a flag to its value, and HandleLength has no flag at all.
    ''' </summary>
    Friend Structure NewAccessorySetting
        Friend Height As Double
        Friend Length As Double
        Friend Width As Double
        Friend Diameter As Double
        Friend Depth As Double
        Friend Circum As Double
        Friend OpenHeight As Double
        Friend OpenWidth As Double
        Friend bHeight As Boolean
        Friend bLength As Boolean
        Friend bWidth As Boolean
        Friend bDiameter As Boolean
        Friend bDepth As Boolean
        Friend bCircum As Boolean
        Friend bOpenHeight As Boolean
        Friend bOpenWidth As Boolean
        Friend HandleLength As Double
    End Structure
    ''' <summary>
    ''' Every field except ChartActive is a String defaulting to Nothing. The &amp; operator treats
    ''' Nothing as an empty string, so concatenation works on an unfilled record, while instance
    ''' calls such as Trim() on a field throw until it is assigned.
    ''' </summary>
    Friend Structure NewClient
        Friend DateEntered As String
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
        Friend Email As String
        Friend URL As String
        Friend Notes As String
        Friend Photo As String
        Friend ChartActive As Boolean
    End Structure
    ''' <summary>
    ''' All thirteen fields are Strings, including Logo. So text and image references are stored the
    ''' same way, and the structure applies no format to any of them.
    ''' </summary>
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
    ''' <summary>
    ''' All sits alongside the per-area flags but is not computed from them. Setting All to True
    ''' leaves SysMgr, PDS and the rest at their own values.
    ''' </summary>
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
    ''' <summary>
    ''' Both members are 0 until filled. Any ratio computed from them before then divides by zero:
    ''' the VB / operator yields Infinity or NaN, and the \ operator throws.
    ''' </summary>
    Friend Structure NewDisplayRes
        Friend Width As Integer
        Friend Height As Integer
    End Structure
    ''' <summary>
    ''' Program identity, licence and session values, unit choices, UI flags, last-used paths and
    ''' window geometry all live in this one value. Copying udtGlobal to a local therefore copies
    ''' all of them together.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Friend Program As String
        Friend ProgramTitle As String
        Friend SkinName As String
        Friend LastUpdate As String
        Friend ProgramFlag As Integer
        Friend CameoModule As Integer
        Friend Name As String
        Friend Telephone As String
        Friend Email As String
        Friend ComputerID As Integer
        Friend LicenseID As Integer
        Friend LicensePW As String
        Friend SessionCode As String
        ''' <summary>
        ''' The unit setting is held in five separate fields of three types. Assigning one leaves
        ''' the others as they were, so each must be updated together to stay consistent.
        ''' </summary>
        Friend iUnits As Integer
        Friend dUnits As Double
        Friend sYdUnits As String
        Friend sUnits As String
        Friend sUnitsAbr As String
        Friend WindowState As Integer
        Friend ShowAllCharts As Boolean
        Friend ShowAllStyles As Boolean
        Friend UngroupOnOpenFlag As Boolean
        Friend RotateFlag As Boolean
        Friend OpenFitDefaultsFlag As Boolean
        Friend OpenDesignDefaultsFlag As Boolean
        Friend OptionalDataFlag As Boolean
        Friend LastOpenPath As String
        Friend LastSavePath As String
        Friend LastSavedGarmentType As Integer
        Friend Borders As Boolean
        Friend GetStartedTab As String
        Friend BodyType As Integer
        Friend ModuleType As Integer
        Friend HelpModule As String
        Friend WomensChartName As String
        Friend ChildsChartName As String
        Friend MensChartName As String
        ''' <summary>
        ''' RoundUnits is an Integer, so fractional settings cannot be stored here. A Double
        ''' assigned to it is rounded by VB's conversion rules.
        ''' </summary>
        Friend RoundUnits As Integer
        Friend OpenStyleName As String    ' For proprietary styles (diffusion customers)
        Friend OpenPDS As Boolean    ' Open pattern designer at Home
        Friend OpenLYT As Boolean
        Friend ShowSloper As Boolean
        Friend OpenExpand As Boolean
        Friend SaveExpand As Boolean
        Friend HomeNavExpand As Boolean
        Friend HelpExpand As Boolean
        Friend LabelDefaults As Boolean
        Friend MeasLabelDefaults As Boolean
        Friend LaunchInstance As Boolean
        Friend UpdateLaunch As Boolean
        Friend AutoBackup As Boolean
        Friend DefaultFolder As String
        Friend BackUpInt As Integer

        ''' <summary>
        ''' Window positions and sizes appear both as separate Integers and as a Size or Point.
        ''' Since these are independent structure fields, setting formMainWidth does not change
        ''' formMainSize.Width, and the reverse is also true.
        ''' </summary>
        Friend formMainWidth As Integer
        Friend formMainHeight As Integer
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
        Friend ResetPEToolbar As Boolean    ' Reset to new tool placements if Bool = True
        Friend TouchMode As Boolean
    End Structure
    ''' <summary>
    ''' The nine path fields are plain Strings that default to Nothing. Code that joins them with
    ''' System.IO.Path.Combine before they are set passes Nothing to that call.
    ''' </summary>
    Friend Structure NewImagePath
        Friend Settings As String
        Friend GuideSheets As String
        Friend ChartPhotos As String
        Friend WildStyle As String
        Friend Tech As String
        Friend Layouts As String
        Friend Temp As String
        Friend Summary As String
        Friend Measurements As String
    End Structure
    ''' <summary>
    ''' Eight independent Boolean flags, all False until assigned.
    ''' </summary>
    Friend Structure NewInstalledModules
        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend VELROVEX As Boolean
        Friend CYVERA As Boolean
        Friend VELSANIA As Boolean
        Friend FENTEVEX As Boolean
        Friend BLB As Boolean
    End Structure
    ''' <summary>
    ''' Like NewContents it has an All flag plus per-area flags. It adds Projects and Printing and
    ''' lacks Meas and Print, so the two structures cannot be assigned to each other or compared
    ''' field for field.
    ''' </summary>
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
    ''' <summary>
    ''' Color defaults to System.Drawing.Color.Empty, which is distinct from any named colour.
    ''' Layer, Style, Width and Type are Integers that start at 0.
    ''' </summary>
    Friend Structure NewObjectSetting
        Friend Layer As Integer
        Friend Color As System.Drawing.Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure
    ''' <summary>
    ''' Some lengths here are Integers (ShortLength, KneeLength, FloorLength and others) and some
    ''' are Doubles (ElbowLength, WristLength, UnderBust, HighHipCir). Storing a Double in an
    ''' Integer field rounds to the nearest whole number with halves going to even, so 2.5 becomes 2
    ''' and 3.5 becomes 4.
    ''' </summary>
    Friend Structure NewOptionalChart
        Friend ShortLength As Integer
        Friend KneeLength As Integer
        Friend FloorLength As Integer
        Friend InseamLength As Integer
        Friend ElbowLength As Double
        Friend WristLength As Double
        Friend KneeDepth As Integer
        Friend UnderBust As Double
        Friend SideseamFloor As Integer
        Friend HighHipCir As Double
        ''' <summary>
        ''' Meas1 to Meas10 are separate fields, not an array. Code must name each slot directly and
        ''' cannot loop over them by index.
        ''' </summary>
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
        ''' <summary>
        ''' MeasText1 to MeasText10 and DMeasText1 to DMeasText10 share the suffixes 1 to 10 with
        ''' Meas1 to Meas10. Only that naming pairs them, since the structure holds no link between
        ''' the three sets.
        ''' </summary>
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
    End Structure    ' Contains Optional data defined in Specs
    ''' <summary>
    ''' PrintScale starts at 0, outside the 1-4 range noted beside it, until something assigns it.
    ''' </summary>
    Friend Structure NewPrintSettings
        Friend PrintScale As Integer ' Hard Print Scale 1-4 
        Friend AllToBlack As Boolean
        Friend LineWidth As Integer  ' Width of Lines (Outlines)
        Friend PrintScaleOn As Boolean   ' True = Pieces will print at PrintScale 1-4, False = 1
        Friend TileSelectOn As Boolean   ' Tile Sheet selection override
        Friend PieceSelectOn As Boolean  ' Piece Selection priority
        ''' <summary>
        ''' PrintMarkStyle is the only Short in this structure. Assigning an Integer above 32767 or
        ''' below -32768 to it raises an OverflowException.
        ''' </summary>
        Friend PrintMarkStyle As Short
        Friend PrintSetup As Boolean ' True = user wants to set printer options at opening
        Friend PrintMarks As Boolean ' True if user wants to print Sewing Marks
    End Structure
    ''' <summary>
    ''' Six Boolean flags plus an Integer Reminder; all are False or 0 until assigned.
    ''' </summary>
    Friend Structure NewReminders
        Friend PrintNoSeams As Boolean
        Friend PrintMarks As Boolean
        Friend CheckUpdate As Boolean
        Friend PrintPDF As Boolean
        Friend TakeMeas As Boolean
        Friend BackUp As Boolean
        Friend Reminder As Integer
    End Structure
    ''' <summary>
    ''' ShowAllCharts and ShowAllStyles also exist in NewGlobalSetting. The two pairs are separate
    ''' storage in udtShow and udtGlobal, and writing one pair does not update the other.
    ''' </summary>
    Friend Structure NewShowSettings
        Friend ShowHelp As Boolean
        Friend ShowAllCharts As Boolean
        Friend ShowAllStyles As Boolean
        Friend ShowAllFiles As Boolean
    End Structure
    ''' <summary>
    ''' Most style choices are stored as Integer codes and the rest as Booleans. Its Integer fields
    ''' share names with many String fields of NewStyleText. All fields start at 0 or False.
    ''' </summary>
    Friend Structure NewStyle
        Friend StyleName As String
        Friend DateEntered As String
        Friend GarmentType As Integer
        Friend StyleActive As Boolean
        Friend Description As String
        Friend ShortDesc As String
        Friend WildStyle As Boolean
        Friend LayoutSaved As Boolean
        Friend Program As String
        Friend Notes As String
        Friend FrontView As String
        Friend SideView As String
        Friend BackView As String
        Friend UStyle As Integer
        Friend LStyle As Integer
        Friend ULength As Integer
        Friend LWaist As Integer
        Friend FNeckline As Integer
        Friend BNeckline As Integer
        Friend UClosure As Integer
        Friend BClosure As Integer
        Friend LClosure As Integer
        Friend FDarts As Integer
        Friend BDarts As Integer
        Friend LDarts As Integer
        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend FWaistStyle As Integer
        Friend BWaistStyle As Integer
        Friend UYoke As Integer
        Friend LYoke As Integer
        Friend YokeSeam As Integer
        Friend YokeStyle As Integer
        Friend FYoke As Boolean
        Friend BYoke As Boolean
        Friend CollarStyleLine As Integer
        Friend CollarStyle As Integer
        Friend CollarRollType As Integer
        Friend ShawlType As Integer
        Friend NotchShape As Integer
        Friend LapelStyle As Integer
        Friend LapelShape As Integer
        Friend Lining As Integer
        Friend CollarBand As Boolean
        Friend SleeveStyle As Integer
        Friend SleeveCuff As Integer
        Friend SleevePlacket As Integer
        Friend SleeveHemShape As Integer
        Friend SleeveGodetStyle As Integer
        Friend SleevePleat As Integer
        Friend SleeveSeam As Integer
        Friend SleeveDetachable As Boolean
        Friend RaglanStyle As Integer
        Friend ArmholeType As Integer
        Friend PeplumStyle As Integer
        Friend KimonoStyle As Integer
        Friend DartStyle As Integer
        Friend SkirtWrapShape As Integer
        Friend MidriffStyle As Integer
        Friend CbBackStyle As Integer
        Friend Styleline As Integer
        Friend InsetPleats As Integer
        Friend NumGores As Integer
        Friend NumTiers As Integer
        Friend SkirtFlounce As Integer
        Friend StrapStyle As Integer
        Friend CasingStyle As Integer
        Friend WaistFit As Integer
        Friend HemlineSweep As Integer
        Friend HemlineTreatment As Integer
        Friend HemShape As Integer
        Friend GodetStyle As Integer
        Friend FWaistPleats As Boolean
        Friend BWaistPleats As Boolean
        Friend BeltedFront As Boolean
        Friend BeltedBack As Boolean
        Friend CFBoxPleat As Boolean
        Friend CbBoxPleat As Boolean
        Friend SsBoxPleat As Boolean
        Friend FKickPleat As Boolean
        Friend BKickPleat As Boolean
        Friend BeltLoops As Boolean
        Friend SkortPanel As Boolean
        ''' <summary>
        ''' Pocket1 to Pocket8 are separate Integer fields rather than an array, matching the eight
        ''' PktHeight and PktWidth pairs in NewStyleSetting and Pocket1 to Pocket8 in NewStyleText
        ''' by suffix only.
        ''' </summary>
        Friend LPocket As Integer
        Friend Pocket1 As Integer
        Friend Pocket2 As Integer
        Friend Pocket3 As Integer
        Friend Pocket4 As Integer
        Friend Pocket5 As Integer
        Friend Pocket6 As Integer
        Friend Pocket7 As Integer
        Friend Pocket8 As Integer
        Friend TrainStyle As Integer
        Friend TrainWaist As Integer
        Friend TrainHemline As Integer
        Friend NumPleats As Integer
        Friend CrotchCut As Integer
        Friend PantLegStyle As Integer
        Friend WildCut As Boolean
        Friend PantsHemline As Integer
        Friend LeotardLegStyle As Integer
        Friend Silhouette As Integer
        Friend TopLenOption As Integer
        Friend SkirtLenOption As Integer
        Friend SheathLenOption As Integer
        Friend PantLenOption As Integer
        Friend SleeveLenOption As Integer
        Friend CorsetTabs As Integer
        Friend FDartShape As Integer
        Friend BDartShape As Integer
        Friend DolmanSleeveStyle As Integer
        Friend LacingAdj As Boolean
        Friend InsetPanel As Integer ' Define style of panel used to cover opening in Top/Vest (Seam to go around)
        Friend Ruching As Boolean  'Lycra ruching 
        Friend GloveStyle As Integer
        Friend Casing As Boolean
        Friend LappedShoulder As Boolean
        Friend Footies As Boolean
        Friend SnapCrotch As Boolean
        Friend NursingStyle As Boolean
        Friend BraCupCut As Integer
        Friend NumCupSeams As Integer
        Friend LowerBraBand As Integer
        Friend Mastectomy As Boolean
        Friend BraClosure As Integer
        Friend BraCupShape As Integer
        Friend UCupStyle As Integer
        Friend BraBackStyle As Integer
        Friend CrotchPanel As Boolean
        Friend PantyStyle As Integer
        Friend LeotardStyle As Integer
        Friend PanelStyle As Integer
        Friend PantGusset As Boolean
        Friend SleeveGusset As Boolean
        Friend KneePleat As Boolean
        Friend ShoulderPlacket As Boolean
    End Structure    '-Friend Structure NewStyle
    ''' <summary>
    ''' Most dimensions are Doubles, but a few are Integers: FinLength, SheathFinLength,
    ''' PantsFinLength, ShirtFinLength, PantHemCir, SleeveFlare, HemFlare, FlareDepth, TrainLength
    ''' and others. Fractional values written to those Integer fields are rounded on assignment.
    ''' </summary>
    Friend Structure NewStyleSetting
        Friend BustCupAdj As Double
        Friend TummyAdj As Double
        Friend FinLength As Integer
        Friend SheathFinLength As Integer
        Friend PantsFinLength As Integer
        ''' <summary>
        ''' SkirtFinLength is a Double while the other finished lengths around it are Integers. For
        ''' example, 24.5 stays 24.5 here, but stored in PantsFinLength it becomes 24.
        ''' </summary>
        Friend SkirtFinLength As Double
        Friend ShirtFinLength As Integer
        Friend ShoulderHeight As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double
        Friend FYokeDepth As Double
        Friend BYokeDepth As Double
        Friend ButtonWidth As Double
        Friend CollarSpread As Double
        Friend CollarPoint As Double
        Friend CollarWidth As Double
        Friend NotchDepth As Double
        Friend NotchAngle As Double
        Friend NotchWidth As Double
        Friend PeakDepth As Double
        Friend LapelWidth As Double
        Friend LapelAngle As Double
        Friend NotchPoint As Double
        Friend Armdrop As Double
        Friend ArmDropSetting As Double
        Friend DartPtVert As Double
        Friend DartPtHorz As Double
        Friend SleeveGathers As Double
        Friend SleeveHemCir As Double
        Friend SleeveLength As Double
        Friend SleeveCapHeight As Double
        Friend SleeveHemWidth As Double
        Friend SleeveElbowCir As Double
        Friend SleeveElbowDepth As Double
        Friend SleevePleatWidth As Double
        Friend SleeveCapEase As Double
        Friend SleeveFlare As Integer
        Friend SleeveCuffWidth As Double
        Friend SleeveCuffLength As Double
        Friend CfExtension As Double
        Friend CbExtension As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend FTorsoDartPosition As Double
        Friend BTorsoDartPosition As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend ShoulderDartPos As Double
        Friend BShoulderDartLength As Double
        Friend DartOverride As Double
        Friend SideArmPoint As Double
        Friend SideWaistPoint As Double
        Friend SideHipPoint As Double
        Friend SSMove As Double
        Friend SsDrop As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend FChestWidth As Double
        Friend FChestLevel As Double
        Friend BChestWidth As Double
        Friend BChestLevel As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend NeckPoint As Double
        Friend FNeckSplit As Double
        Friend BNeckSplit As Double
        Friend NeckSplit As Double
        Friend FNeckHeight As Double
        Friend BNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckWidth As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double
        Friend PktDepth As Double
        Friend PktOpen As Double
        Friend BagDepth As Double
        Friend LPocketHeight As Double
        Friend LPocketWidth As Double
        Friend UPocketHeight As Double
        Friend UPocketWidth As Double
        Friend UFLapHeight As Double
        Friend UFlapWidth As Double
        Friend PantCuffWidth As Double
        Friend PantHemCir As Integer
        Friend KneeCir As Double
        Friend PantPanelWidth As Integer
        Friend PantFlare As Integer
        Friend KneeDepth As Double
        Friend ShortsInseamLength As Double
        Friend SkirtGathers As Double
        Friend HemFlare As Integer
        Friend WaistbandWidth As Double
        Friend PleatWidth As Double
        Friend KickPleatHeight As Double
        Friend BeltWidth As Double
        Friend HipShape As Double
        Friend LowWaist As Double
        Friend HipDepth As Double
        Friend FlareDepth As Integer
        Friend StrapWidth As Double
        Friend RuffleLength As Double
        Friend RuffleWidth As Double
        Friend RuffleGathers As Double
        Friend GodetHeight As Double
        Friend GodetWidth As Double
        Friend FrontHemDepth As Integer
        Friend BackHemDepth As Integer
        Friend Blousing As Integer
        Friend RaiseWaist As Double
        Friend SeamAll As Double
        Friend FacingWidth As Double
        Friend HemWidth As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double
        Friend CfWaistDepth As Double
        Friend CbWaistDepth As Double
        Friend CasingWidth As Double
        Friend ShoulderSeam As Double
        Friend CrotchWidth As Double
        Friend CollarBandWidth As Double
        Friend CollarBandHeight As Double
        Friend YokeGathers As Double
        Friend TrainLength As Integer
        Friend LYokeDepth As Double
        Friend StretchType As Integer
        Friend PantyStretchType As Integer
        Friend FootLength As Double
        Friend CfLength As Double
        Friend DartWidth As Double
        Friend BraHeight As Double
        Friend BraCfWidth As Double
        Friend BraCfHeight As Double
        Friend BraCbHeight As Double
        Friend BraBand As Double
        Friend BraUnderarmHeight As Double
        Friend FStrapOffset As Double
        Friend BStrapOffset As Double
        Friend FStrapLength As Double
        Friend BStrapLength As Double
        ''' <summary>
        ''' The suffixes 0 to 4 on BraStretchType and BraStretchReduction, and on BraStretch in
        ''' NewStyleText, form five numbered sets. They are separate fields, so each index must be
        ''' read and written by name.
        ''' </summary>
        Friend BraStretchType0 As Integer
        Friend BraStretchType1 As Integer
        Friend BraStretchType2 As Integer
        Friend BraStretchType3 As Integer
        Friend BraStretchType4 As Integer
        Friend StretchReduction As Double
        Friend FourWayStretchReduction As Double
        Friend PantyStretchReduction As Double
        Friend BraStretchReduction0 As Double
        Friend BraStretchReduction1 As Double
        Friend BraStretchReduction2 As Double
        Friend BraStretchReduction3 As Double
        Friend BraStretchReduction4 As Double
        Friend SideDartPos As Double
        Friend PantHemMove As Double
        ''' <summary>
        ''' The eight height and width pairs are separate Doubles, all 0 until set, and their
        ''' suffixes 1 to 8 match Pocket1 to Pocket8.
        ''' </summary>
        Friend PktHeight1 As Double
        Friend PktWidth1 As Double
        Friend PktHeight2 As Double
        Friend PktWidth2 As Double
        Friend PktHeight3 As Double
        Friend PktWidth3 As Double
        Friend PktHeight4 As Double
        Friend PktWidth4 As Double
        Friend PktHeight5 As Double
        Friend PktWidth5 As Double
        Friend PktHeight6 As Double
        Friend PktWidth6 As Double
        Friend PktHeight7 As Double
        Friend PktWidth7 As Double
        Friend PktHeight8 As Double
        Friend PktWidth8 As Double
    End Structure    ' SS-TS = Style Size to Style Size 
    ''' <summary>
    ''' Many String fields here share names with Integer fields of NewStyle, but not all do.
    ''' NewStyle's LWaist appears here as LWaistline. StretchFactor, WaistDart, PantyStretch,
    ''' BraStretch0 to BraStretch4 and BodiceStyle have no same-named field in NewStyle.
    ''' </summary>
    Friend Structure NewStyleText
        Friend UStyle As String
        Friend LStyle As String
        Friend FNeckline As String
        Friend BNeckline As String
        Friend UClosure As String
        Friend BClosure As String
        Friend LClosure As String
        Friend FDarts As String
        Friend BDarts As String
        ''' <summary>
        ''' Code matching fields by name between NewStyle and NewStyleText must treat LWaistline
        ''' here as the counterpart of LWaist there.
        ''' </summary>
        Friend LWaistline As String
        Friend LDarts As String
        Friend ULength As String
        Friend CollarStyle As String
        Friend CollarRollType As String
        Friend CollarStyleLine As String
        Friend ShawlType As String
        Friend NotchShape As String
        Friend LapelStyle As String
        Friend LapelShape As String
        Friend Lining As String
        Friend SleeveStyle As String
        Friend SleeveCuff As String
        Friend SleeveLenOption As String
        Friend SleeveGodetStyle As String
        Friend SleevePlacket As String
        Friend SleeveHemShape As String
        Friend RaglanStyle As String
        Friend SleevePleat As String
        Friend SleeveSeam As String
        Friend TopLenOption As String
        Friend SkirtLenOption As String
        Friend SheathLenOption As String
        Friend PantLenOption As String
        Friend LPocket As String
        Friend Pocket1 As String
        Friend Pocket2 As String
        Friend Pocket3 As String
        Friend Pocket4 As String
        Friend Pocket5 As String
        Friend Pocket6 As String
        Friend Pocket7 As String
        Friend Pocket8 As String
        Friend WaistFit As String
        Friend HemlineSweep As String
        Friend HemlineTreatment As String
        Friend HemShape As String
        Friend GodetStyle As String
        Friend InsetPleats As String
        Friend MidriffStyle As String
        Friend KimonoStyle As String
        Friend FWaistStyle As String
        Friend BWaistStyle As String
        Friend UYoke As String
        Friend LYoke As String
        Friend YokeSeam As String
        Friend YokeStyle As String
        Friend PantsHemline As String
        Friend PantLegStyle As String
        Friend CrotchCut As String
        Friend NumTiers As String
        Friend NumGores As String
        Friend CbBackStyle As String
        Friend PeplumStyle As String
        Friend SkirtWrapShape As String
        Friend SkirtFlounce As String
        Friend LeotardLegStyle As String
        Friend Silhouette As String
        Friend Styleline As String
        Friend TrainStyle As String
        Friend TrainWaist As String
        Friend TrainHemline As String
        Friend StretchFactor As String
        Friend DartStyle As String
        Friend FDartShape As String
        Friend BDartShape As String
        Friend WaistDart As String
        Friend PantyStretch As String
        Friend BraStretch0 As String
        Friend BraStretch1 As String
        Friend BraStretch2 As String
        Friend BraStretch3 As String
        Friend BraStretch4 As String
        Friend LowerBraBand As String
        Friend BraClosure As String
        Friend BraCupCut As String
        Friend StrapStyle As String
        Friend NumCupSeams As String
        Friend UCupStyle As String
        Friend BraBackStyle As String
        Friend BraCupShape As String
        Friend BodiceStyle As String
        Friend PantyStyle As String
        Friend LeotardStyle As String
        Friend CorsetTabs As String
        Friend InsetPanel As String
        Friend PanelStyle As String
    End Structure    ' Contains Style Text Definitions 
    ''' <summary>
    ''' TextColor defaults to Color.Empty and FontName to Nothing. TextHeight, TextAngle and
    ''' DimTextHeight start at 0 until the text settings are filled.
    ''' </summary>
    Friend Structure NewTextSetting
        Friend TextHeight As Double
        Friend TextAngle As Double
        Friend FontName As String
        Friend TextColor As System.Drawing.Color
        Friend DimTextHeight As Double
        Friend PrintText As Boolean
    End Structure
    ''' <summary>
    ''' It has the same All-plus-per-area layout as NewContents with Projects added. As in that
    ''' structure, All is not derived from the other flags.
    ''' </summary>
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
    ''' X and Y are Doubles, unlike the System.Drawing.Point fields in NewGlobalSetting, which hold
    ''' Integers. Moving a Point2d into a Point needs a conversion that rounds each coordinate.
    ''' </summary>
    Friend Structure Point2d
        Friend X As Double
        Friend Y As Double
    End Structure    ' Intersection Struct
    ''' <summary>
    ''' LayoutCount and the Layouts array are stored separately, so the structure does not keep the
    ''' count equal to the array's length.
    ''' </summary>
    Friend Structure newLayoutDetails
        Friend LayoutName As String
        Friend LayoutCount As Integer
        Friend sSpread As String         ' Cutter's Specifications
        Friend FabricDesc As String      ' open.Fabric Description from fitting
        Friend Swatch As String          ' open.Names of Swatch files
        Friend SpreadType As Integer
        Friend FWidth As Double
        Friend FLength As Double
        Friend TopSelvage As Double
        Friend BottomSelvage As Double
        ''' <summary>
        ''' An array field in a Structure cannot be given bounds in its declaration, so Layouts is
        ''' Nothing until code assigns or ReDims it. Reading Layouts(0) before then throws a
        ''' NullReferenceException.
        ''' </summary>
        Friend Layouts() As String
    End Structure

End Module
