' Declares the program's shared state: the structure types for layouts, materials, styles,
' printing, measurements and settings, plus module-level variables and fixed-size arrays that any
' code in the assembly can read and write. Every New-prefixed type backs exactly one global
' variable, which acts as the current copy of that data. Nothing here loads, saves or validates
' anything, so callers fill fields, ReDim the dynamic array members and keep related counts in
' step themselves. Option Strict Off lets this file rely on implicit narrowing conversions and
' late binding.
Option Strict Off
Option Explicit On
Imports CADEngineCameo
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins

''' <summary>
''' Members of a Module are shared and need no instance; Friend makes them visible across the
''' assembly, and other code can name them without the module prefix.
''' </summary>
Module modStructures

    'new structures
    Friend udtLayout As NewLayout
    Friend udtMaterial As NewMaterial
    Friend udtShow As NewShowSetting
    Friend udtStyle As NewStyle
    Friend udtPatterns As NewPattern
    Friend udtDisplay As NewDisplayRes
    Friend udtStripe As NewStripePlaid
    Friend udtGlobal As NewGlobalSetting
    Friend udtText As NewTextSetting
    ''' <summary>
    ''' Holds the current NewObjectSetting; the integers start at 0 and Color at Color.Empty until
    ''' something assigns them.
    ''' </summary>
    Friend Obj As NewObjectSetting
    Friend udtPrint As NewPrintSettings
    Friend udtPrintInfo As NewPrintInfo
    Friend udtModules As NewInstalledModules
    Friend udtConstraint As NewConstraint
    Friend udtSizeRange As NewSizeRange
    Friend udtCompany As NewCompanyInfo
    Friend udtImagePath As NewImagePath
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos
    Friend udtClient As NewClient
    Friend udtOptionalChart As NewOptionalChart
    Friend udtReminders As NewReminders


    ''' <summary>
    ''' No variable of this type is declared here; a default Point2d is (0, 0).
    ''' </summary>
    Structure Point2d
        Dim X As Double
        Dim Y As Double
    End Structure

    ''' <summary>
    ''' ChartName is a dynamic array that stays Nothing until some code ReDims it, so indexing it
    ''' earlier throws a NullReferenceException.
    ''' </summary>
    Structure Measures
        Dim ChartName() As String
        Dim ChestCir As Double
        Dim Cb As Double
        Dim BWidth As Double
        Dim NeckCir As Double
        Dim WaistCir As Double
        Dim HipCir As Double
        Dim CrotchLength As Double
        Dim Height As Double
        Dim BraCupSize As String
        Dim Bicep As Double
        Dim ShWrist As Double
        Dim Age As String
        Dim UnderBust As Double
        Dim BustRadius As Double
        Dim BustDepth As Double
        Dim BustPoint As Double
        Dim BraBustPt As Double
        Dim BraBustCir As Double
        Dim BustCurve As Double
        Dim BustMound As Double
        Dim Cf As Double
        Dim FWidth As Double
        Dim ShLth As Double
        Dim FSlope As Double
        Dim BSlope As Double
        Dim SeatedFigure As Boolean
        Dim DateEntered As String
        Dim Notes As String
        Dim ChartActive As Boolean
        Dim Units As Integer
        Dim ChartType As Integer
        Dim BodySide As Integer
        Dim Photo1 As String
        Dim Photo2 As String
        Dim Photo3 As String
    End Structure

    ''' <summary>
    ''' Copying udtMeas into another Measures variable copies the scalar members but shares the
    ''' ChartName array, because arrays are reference types even inside a structure.
    ''' </summary>
    Friend udtMeas As Measures
    ''' <summary>
    ''' A bound of 100 means indexes 0 through 100, so each of these tables holds 101 x 101 = 10,201
    ''' elements; strings start as Nothing, integers as 0 and Booleans as False.
    ''' </summary>
    Friend gsClientList(100, 100) As String
    Friend giClientCount(100, 100) As Integer
    ''' <summary>
    ''' Elements are String, so under Option Strict Off an Integer assigned here is stored as text,
    ''' for example 12 becomes "12".
    ''' </summary>
    Friend giSizesSelected(100, 100) As String
    Friend giSizesQty(100, 100) As Integer
    ''' <summary>
    ''' Indexes 0 to 20 in both dimensions, giving 441 string slots.
    ''' </summary>
    Friend gsPieceArray(20, 20) As String
    Friend gbPatternList(100, 100) As Boolean
    Friend giPatternCount(100, 100) As Integer
    Friend giSizesCount(100, 100) As Integer
    Friend gsAllPatternList(100) As String
    ''' <summary>
    ''' These four control arrays share indexes 0 to 10; the declaration creates only empty slots,
    ''' so each element is Nothing until code creates or assigns a control to it.
    ''' </summary>
    Friend txtStripeLength(10) As FocusedTextBox.FocusedTextBox
    Friend txtStripeWidth(10) As FocusedTextBox.FocusedTextBox
    Friend cboLengthColor(10) As DevExpress.XtraEditors.ColorEdit
    Friend cboWidthColor(10) As DevExpress.XtraEditors.ColorEdit

    ''' <summary>
    ''' String members default to Nothing; VB concatenation treats that as empty text, but calling a
    ''' method such as Trim on an unset field throws.
    ''' </summary>
    Structure NewClient
        Dim DateEntered As String
        Dim CompanyName As String
        Dim FirstName As String
        Dim LastName As String
        Dim Title As String
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim Zip As String
        Dim State As String
        Dim Country As String
        Dim Telephone As String
        Dim Fax As String
        Dim Email As String
        Dim URL As String
        Dim Notes As String
        Dim Photo As String
        Dim ChartActive As Boolean
    End Structure

    ''' <summary>
    ''' No member checks another: a default value has every flag False and every number 0, and
    ''' nothing here stops a numeric limit being set while its flag is False.
    ''' </summary>
    Structure NewConstraint
        Dim AllowCopy As Boolean
        Dim AllowFlip As Boolean
        Dim AllowHFlip As Boolean
        Dim AllowVFlip As Boolean
        Dim AllowRotate As Boolean
        Dim RotateAngle As Integer
        Dim AllowScale As Boolean
        Dim HorzScale As Integer
        Dim VertScale As Integer
        Dim AllowTilt As Boolean
        Dim MaxTilt As Integer
        Dim AllowMirror As Boolean
        Dim AllowMove As Boolean
        Dim MoveIncrement As Double
    End Structure

    ''' <summary>
    ''' Twelve independent Boolean flags; setting All does not change the others, so any code that
    ''' treats it as covering the rest must apply that itself.
    ''' </summary>
    Structure NewContents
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

    Structure NewCompanyInfo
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

    ''' <summary>
    ''' Both values start at 0, so code that scales or divides by them must set them first.
    ''' </summary>
    Structure NewDisplayRes
        Dim Width As Integer
        Dim Height As Integer
    End Structure

    ''' <summary>
    ''' Window geometry for the main and help forms is held twice, as separate integers and as
    ''' Size/Point values, and the docker keeps only X, Y and a Point. Units are likewise held in
    ''' four forms. All are independent fields, so code that saves or restores them must write every
    ''' form it later reads.
    ''' </summary>
    Structure NewGlobalSetting
        Dim Program As String
        Dim SkinName As String
        Dim CurrPath As String
        Dim ProgramTitle As String
        Dim LastUpdate As String
        Dim HelpModule As String
        Dim LicenseID As Integer
        Dim LicensePW As String
        Dim ComputerID As Integer
        Dim Name As String
        Dim Telephone As String
        Dim Email As String
        Dim iUnits As Integer
        Dim dUnits As Double
        Dim sUnits As String
        Dim sYdUnits As String
        Dim RoundUnits As Integer
        Dim sUnitsAbr As String
        Dim WindowState As Integer
        Dim LastOpenPath As String
        Dim LastSavePath As String
        Dim SaveFiles As Boolean
        Dim BodyType As Integer
        Dim ModuleType As Integer
        Dim CameoModule As Integer
        Dim HelpExpand As Boolean
        Dim OptionalDataFlag As Boolean
        Dim GuideColor As Color
        Dim GuideWidth As Integer
        Dim Upgraded As Boolean
        Dim AutoBackup As Boolean
        Dim DefaultFolder As String
        Dim BackUpInt As Integer
        Dim formMainWidth As Integer
        Dim formMainHeight As Integer
        Dim formMainSize As System.Drawing.Size
        Dim formMainX As Integer
        Dim formMainY As Integer
        Dim formMainPt As System.Drawing.Point
        Dim formHelpWidth As Integer
        Dim formHelpHeight As Integer
        Dim formHelpSize As System.Drawing.Size
        Dim formHelpX As Integer
        Dim formHelpY As Integer
        Dim formHelpPt As System.Drawing.Point
        Dim formDockerX As Integer
        Dim formDockerY As Integer
        Dim formDockerPt As System.Drawing.Point
        Dim TouchMode As Boolean
    End Structure


    ''' <summary>
    ''' Nine folder strings, each Nothing until assigned.
    ''' </summary>
    Structure NewImagePath
        Dim Settings As String
        Dim GuideSheets As String
        Dim ChartPhotos As String
        Dim WildStyle As String
        Dim Tech As String
        Dim Layouts As String
        Dim Temp As String
        Dim Summary As String
        Dim Measurements As String
    End Structure

    ''' <summary>
    ''' Eight Boolean flags, all False in a default value.
    ''' </summary>
    Structure NewInstalledModules
        Dim PDS As Boolean
        Dim MTF As Boolean
        Dim GRD As Boolean
        Dim VELROVEX As Boolean
        Dim CYVERA As Boolean
        Dim VELSANIA As Boolean
        Dim BLB As Boolean
        Dim FENTEVEX As Boolean
    End Structure

    ''' <summary>
    ''' StylesList, ModuleList and SizesList start as Nothing, and StyleCount is a separate integer
    ''' that nothing keeps equal to their lengths. TotalPieceArea is an Integer, so a fractional
    ''' area assigned under Option Strict Off is rounded to even: 12.5 becomes 12 and 13.5 becomes
    ''' 14.
    ''' </summary>
    Structure NewLayout
        Dim Name As String
        Dim LayoutType As Integer
        Dim LayoutEditFlag As Boolean
        Dim LayoutActive As Boolean
        Dim FWidth As Double
        Dim FLength As Double
        Dim TopSelvage As Double
        Dim BottomSelvage As Double
        Dim SpreadType As String
        Dim DisplayLength As Double
        Dim DisplayWidth As Double
        Dim DisplayTopSelvage As Double
        Dim DisplayBottomSelvage As Double
        Dim MaxX As Double
        Dim MaterialName As String
        Dim MaterialGroup As String
        Dim StripePlaid As String
        Dim Direction As String
        Dim TotalPieceCount As Integer
        Dim TotalPlaced As Integer
        Dim TotalPieceArea As Integer
        Dim StyleCount As Integer
        Dim StylesList() As String
        Dim ModuleList() As Integer
        Dim SizesList() As String
        Dim DateSaved As String
        Dim LayoutSaved As Boolean
        Dim Notes As String
        Dim Efficiency As Double
        Dim Upgraded As Boolean
    End Structure

    ''' <summary>
    ''' Twelve flags, but the set differs from NewContents and NewVideos (Printing and Projects
    ''' here, no Meas), so code copying between them must map members by name.
    ''' </summary>
    Structure NewLearning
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

    ''' <summary>
    ''' Direction and SpreadType are strings here while NewStyle.YCSpreadType is an Integer; moving
    ''' a value from here to there relies on implicit conversion and throws InvalidCastException if
    ''' the text is not numeric.
    ''' </summary>
    Structure NewMaterial
        Dim Active As Boolean
        Dim Type As String
        Dim Code As String
        Dim Name As String
        Dim Group As String
        Dim Construction As String
        Dim Description As String
        Dim Colors As String
        Dim Fibers As String
        Dim Width As Double
        Dim Weight As Double
        Dim TopSelvage As Double
        Dim BottomSelvage As Double
        Dim Direction As String
        Dim SpreadType As String
        Dim Length As Double
        Dim Size As Double
        Dim ColorName As String
        Dim ShowStripePlaid As Boolean
        Dim StripePlaidName As String
        Dim ImageName As String
        Dim VendorName As String
        Dim Price As Double
        Dim Quantity As Double
        Dim QuantityLeft As Double
        Dim Units As String
        Dim DatePurchased As Date
    End Structure

    Structure NewObjectSetting
        Dim Layer As Integer
        Dim Color As Color
        Dim Style As Integer
        Dim Width As Integer
        Dim Type As Integer
    End Structure

    ''' <summary>
    ''' Integer members hold whole numbers only, so 10.5 assigned under Option Strict Off becomes
    ''' 10. The numbered Meas, MeasText and DMeasText members are thirty separate fields, not
    ''' arrays, so code must address each by name rather than loop over an index.
    ''' </summary>
    Structure NewOptionalChart
        Dim ShortLength As Integer
        Dim KneeLength As Integer
        Dim FloorLength As Integer
        Dim InseamLength As Integer
        Dim ElbowLength As Double
        Dim WristLength As Double
        Dim KneeDepth As Integer
        Dim UnderBust As Double
        Dim SideseamFloor As Integer
        Dim HighHipCir As Double
        Dim Meas1 As Double
        Dim Meas2 As Double
        Dim Meas3 As Double
        Dim Meas4 As Double
        Dim Meas5 As Double
        Dim Meas6 As Double
        Dim Meas7 As Double
        Dim Meas8 As Double
        Dim Meas9 As Double
        Dim Meas10 As Double
        Dim MeasText1 As String
        Dim MeasText2 As String
        Dim MeasText3 As String
        Dim MeasText4 As String
        Dim MeasText5 As String
        Dim MeasText6 As String
        Dim MeasText7 As String
        Dim MeasText8 As String
        Dim MeasText9 As String
        Dim MeasText10 As String
        Dim DMeasText1 As String
        Dim DMeasText2 As String
        Dim DMeasText3 As String
        Dim DMeasText4 As String
        Dim DMeasText5 As String
        Dim DMeasText6 As String
        Dim DMeasText7 As String
        Dim DMeasText8 As String
        Dim DMeasText9 As String
        Dim DMeasText10 As String
    End Structure

    ''' <summary>
    ''' The per-piece members are dynamic arrays that start as Nothing, and NumPieces is stored
    ''' apart from them; after a ReDim to a new piece count, every array and NumPieces must change
    ''' together or an index valid in one array is out of range in another.
    ''' </summary>
    Structure NewPattern
        Dim StyleNum As String
        Dim NumPieces As Integer
        Dim PieceNames() As String
        Dim PieceTypes() As String
        Dim BodySide() As String
        Dim TagsDone As Integer
        Dim RulesDone As Integer
        Dim NumDarts() As Integer
        Dim CenterDart() As Integer
        Dim NeckDart() As Integer
        Dim ShoulderDart() As Integer
        Dim ArmscyeDart() As Integer
        Dim SideDart() As Integer
        Dim AboveWaistDart() As Integer
        Dim BelowWaistDart() As Integer
    End Structure

    ''' <summary>
    ''' All twenty-one members are Booleans, including names such as Efficiency that in NewLayout
    ''' hold a Double value.
    ''' </summary>
    Structure NewPrintInfo
        Dim LayoutName As Boolean
        Dim LayoutDate As Boolean
        Dim PrintData As Boolean
        Dim StyleNums As Boolean
        Dim SizeRanges As Boolean
        Dim Clients As Boolean
        Dim Rectangle As Boolean
        Dim Foldline As Boolean
        Dim Width As Boolean
        Dim Length As Boolean
        Dim TotalToPlace As Boolean
        Dim TotalPlaced As Boolean
        Dim TopSelvage As Boolean
        Dim BottomSelvage As Boolean
        Dim StripePlaid As Boolean
        Dim SpreadType As Boolean
        Dim MaterialName As Boolean
        Dim MaterialGroup As Boolean
        Dim Efficiency As Boolean
        Dim CompanyInfo As Boolean
        Dim Notes As Boolean
    End Structure

    ''' <summary>
    ''' PrintMarkStyle is a Short, limited to -32768 through 32767.
    ''' </summary>
    Structure NewPrintSettings
        Dim PrintScale As Integer
        Dim AllToBlack As Boolean
        Dim LineWidth As Integer
        Dim PrintScaleOn As Boolean
        Dim TileSelectOn As Boolean
        Dim PieceSelectOn As Boolean
        Dim PrintMarkStyle As Short
        Dim PrintSetup As Boolean
        Dim PrintMarks As Boolean
    End Structure

    ''' <summary>
    ''' Six Boolean flags plus an Integer, all False or 0 by default.
    ''' </summary>
    Structure NewReminders
        Dim PrintNoSeams As Boolean
        Dim BackUp As Boolean
        Dim PrintMarks As Boolean
        Dim CheckUpdate As Boolean
        Dim PrintPDF As Boolean
        Dim TakeMeas As Boolean
        Dim Reminder As Integer
    End Structure

    ''' <summary>
    ''' Filters mix strings (material, season, garment type) with integers (view, body type); an
    ''' unset string filter is Nothing, not empty text.
    ''' </summary>
    Structure NewShowSetting
        Dim ShowMaterialType As String
        Dim ShowMaterialGroup As String
        Dim ShowView As Integer
        Dim ShowBodyType As Integer
        Dim ShowSeason As String
        Dim ShowGarmentType As String
        Dim ShowPatternSheets As Boolean
        Dim ShowNoPatternSheets As Boolean
        Dim StylesExpand As Boolean
        Dim ShowTo As Date
        Dim ShowFrom As Date
    End Structure

    ''' <summary>
    ''' Sizes and Colors are separate dynamic arrays with SizeCount beside them. ReDim Sizes(4)
    ''' gives five entries, indexes 0 to 4, so a count taken from the upper bound must add one.
    ''' BaseSizeName and iBaseSize are separate fields, so each must be set.
    ''' </summary>
    Structure NewSizeRange
        Dim SizeRangeName As String
        Dim BaseSizeName As String
        Dim iBaseSize As Integer
        Dim Sizes() As String
        Dim Colors() As System.Drawing.Color
        Dim SizeCount As Integer
    End Structure

    ''' <summary>
    ''' NumHorzStripes and NumVertStripes are plain integers, not tied to the lengths of
    ''' StripeWidth, StripeLength or the color arrays, so code that resizes those arrays must update
    ''' the counts too.
    ''' </summary>
    Structure NewStripePlaid
        Dim StripePlaidName As String
        Dim StripeRepeatWidth As Double
        Dim StripeRepeatLength As Double
        Dim StripeFWidth As Double
        Dim StripeFLength As Double
        Dim StripeWidth() As Double
        Dim StripeLength() As Double
        Dim LengthColor() As Color
        Dim WidthColor() As Color
        Dim NumHorzStripes As Integer
        Dim NumVertStripes As Integer
    End Structure

    ''' <summary>
    ''' GradeMethod is an Integer kept apart from the Boolean grading flags and table names, and
    ''' nothing here keeps them consistent.
    ''' </summary>
    Structure NewStyle
        Dim StyleNum As String
        Dim StyleName As String
        Dim ClientName As String
        Dim StyleType As Integer
        Dim Season As String
        Dim sGarmentType As String
        Dim iGarmentType As Integer
        Dim SizeRange As String
        Dim Description As String
        Dim DateCreated As String
        Dim StyleActive As Boolean
        Dim GradeMethod As Integer
        Dim CALRAFENGradeMethod As Boolean
        Dim MGRGradeMethod As Boolean
        Dim CALRAFENGradingDone As Boolean
        Dim MGRGradingDone As Boolean
        Dim CALRAFENTableName As String
        Dim MGRTableName As String
        Dim MTFDone As Boolean
        Dim LayoutSaved As Boolean
        Dim PatternSheet As Boolean
        Dim SpecSheet As Boolean
        Dim SewingSpecSheet As Boolean
        Dim CostSheet As Boolean
        Dim Schedule As Boolean
        Dim Sketch As String
        Dim TechDrawing As String
        Dim Colors As String
        Dim ColorPaletteName As String
        Dim Notes As String
        Dim Upgraded As Boolean
        Dim YCWidth As Double
        Dim YCLength As Double
        Dim YCTopSelvage As Double
        Dim YCBotSelvage As Double
        Dim YCSpreadType As Integer
    End Structure

    ''' <summary>
    ''' Justify is a Short and TextColor starts as Color.Empty until assigned.
    ''' </summary>
    Structure NewTextSetting
        Dim TextHeight As Double
        Dim TextAngle As Double
        Dim FontName As String
        Dim Justify As Short
        Dim TextColor As Color
    End Structure

    ''' <summary>
    ''' Thirteen independent flags, the NewContents set plus Projects; All does not set the others.
    ''' </summary>
    Structure NewVideos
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


End Module
