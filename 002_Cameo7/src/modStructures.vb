''' <summary>
''' Declares the record types for program settings, body measurements, client and company details
''' and display flags, plus one module-level variable of each that the forms read and write as
''' shared state. The structures carry no methods, so nothing here checks values or keeps related
''' fields consistent; that falls to the code that fills them. Because these are value types held in
''' fields, code changes the shared copy only by assigning through the variable itself, such as
''' udtGlobal.Name. Copying one into a local and editing the local leaves the global unchanged.
''' </summary>
Module modStructures

    ''' <summary>
    ''' Holds one measurement chart. The distances are plain Doubles, and the Units field is stored
    ''' beside them, but nothing here applies it to them.
    ''' </summary>
    Structure Measures
        ''' <summary>
        ''' ChartName is an array declared without bounds, so it is Nothing until code assigns or
        ''' ReDims it, and indexing it before then throws. Copying a Measures value copies only the
        ''' array reference, so both copies share the same names.
        ''' </summary>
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
        ''' <summary>
        ''' The date is kept as text and is not parsed or validated here.
        ''' </summary>
        Dim DateEntered As String
        Dim Notes As String
        Dim ChartActive As Boolean
        ''' <summary>
        ''' Units, ChartType and BodySide are bare Integer codes with no enumeration here, and each
        ''' starts at 0.
        ''' </summary>
        Dim Units As Integer
        Dim ChartType As Integer
        Dim BodySide As Integer
        Dim Photo1 As String
        Dim Photo2 As String
        Dim Photo3 As String

    End Structure
    ''' <summary>
    ''' Holds one Boolean per derived measurement, and all of them start False. Each name except
    ''' BustApex matches a Double field in Measures, but Measures has no field named BustApex.
    ''' </summary>
    Structure MeasCalculations
        Dim BSlope As Boolean
        Dim Cf As Boolean
        Dim FWidth As Boolean
        Dim FSlope As Boolean
        Dim BustDepth As Boolean
        Dim BustApex As Boolean
        Dim BraBustPt As Boolean
        Dim BraBustCir As Boolean
        Dim BustMound As Boolean
        Dim BustCurve As Boolean
        Dim BustRadius As Boolean
    End Structure
    ''' <summary>
    ''' Every text field starts as Nothing, so code reading a client record that was never filled
    ''' must allow for Nothing.
    ''' </summary>
    Structure NewClient
        Dim DateEntered As String
        Dim CompanyName As String 'use for brands in Design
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
    ''' One flag per area plus an All flag. Nothing here links All to the other flags, so setting
    ''' one leaves the rest as they were.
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
    Structure NewDisplayRes
        Dim Width As Integer
        Dim Height As Integer
    End Structure
    ''' <summary>
    ''' Holds program-wide preferences, licence details and saved window layout. Units appear in
    ''' four fields: iUnits, dUnits, sUnits and sUnitsAbr. Nothing here keeps them in step, so
    ''' changing one leaves the other three as they were.
    ''' </summary>
    Structure NewGlobalSetting
        Dim Program As String
        Dim ProgramTitle As String
        Dim SkinName As String
        Dim ProgramLaunch As Boolean
        Dim LastUpdate As String
        Dim HelpModule As String
        Dim AdminPassword As String
        Dim AdminName As String
        Dim LicenseID As Integer
        Dim Password As String
        Dim LicensePW As String
        Dim ComputerID As Integer
        Dim Language As String
        Dim ChartName As String
        Dim Name As String
        Dim Email As String
        Dim Telephone As String
        Dim SessionCode As String
        Dim OpenFitDefaultsFlag As Boolean
        Dim OpenDesignDefaultsFlag As Boolean
        Dim OptionalDataFlag As Boolean
        Dim TouchMode As Boolean
        Dim HomeNavExpand As Boolean
        Dim OpenExpand As Boolean
        Dim HelpExpand As Boolean
        Dim SaveExpand As Boolean
        Dim TakeMeas As Boolean
        Dim MeasLabelDefaults As Boolean
        Dim LabelDefaults As Boolean
        Dim ShowSloper As Boolean
        Dim OpenPDS As Boolean
        Dim OpenStyleName As String
        Dim Borders As Boolean
        Dim UngroupOnOpenFlag As Boolean
        Dim CameoModule As Integer
        Dim iUnits As Integer
        Dim dUnits As Double
        Dim sUnits As String
        Dim RoundUnits As Integer
        Dim sUnitsAbr As String
        Dim WindowState As Integer
        Dim LastOpenPath As String
        Dim LastSavePath As String
        Dim LaunchInstance As Boolean
        Dim SaveFiles As Boolean
        Dim BodyType As Integer
        Dim ModuleType As Integer
        Dim BackUpCount As Integer
        Dim Upgraded As Boolean
        Dim AutoBackup As Boolean
        Dim DefaultFolder As String
        Dim BackUpInt As Integer

        ''' <summary>
        ''' Each saved window position is kept twice: as separate X and Y Integers and as a Point.
        ''' The main and help windows also keep their size as width and height Integers and as a
        ''' Size. Nothing here derives one form from the other, so code that saves or restores a
        ''' window has to keep both in agreement.
        ''' </summary>
        Dim formMainWidth As Integer
        Dim formMainHeight As Integer
        Dim formMainSize As System.Drawing.Size
        Dim formMainX As Integer
        Dim formMainY As Integer
        Dim formMainPt As System.Drawing.Point
        Dim formDockerX As Integer
        Dim formDockerY As Integer
        Dim formDockerPt As System.Drawing.Point

        Dim formHelpWidth As Integer
        Dim formHelpHeight As Integer
        Dim formHelpSize As System.Drawing.Size
        Dim formHelpX As Integer
        Dim formHelpY As Integer
        Dim formHelpPt As System.Drawing.Point

        Dim formTextX As Integer
        Dim formTextY As Integer
        Dim formTextPt As System.Drawing.Point

        Dim formTapeMeasX As Integer
        Dim formTapeMeasY As Integer
        Dim formTapeMeasPt As System.Drawing.Point

    End Structure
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
    ''' One flag per installable module, each False until code sets it.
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
    ''' Unlike NewContents, this set has a Printing flag instead of Print, adds Projects and has no
    ''' Meas flag.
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
        Dim Printing As Boolean
        Dim Projects As Boolean
    End Structure
    ''' <summary>
    ''' The lengths ShortLength, KneeLength, FloorLength, InseamLength, KneeDepth and SideseamFloor
    ''' are Integers while the other measurements are Doubles. A fractional value is therefore
    ''' rounded when stored. CInt rounds halves to even, so 32.5 becomes 32 and 33.5 becomes 34.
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
        ''' <summary>
        ''' The Meas, MeasText and DMeasText sets each have ten numbered slots. Nothing here ties
        ''' slot n of one set to slot n of another.
        ''' </summary>
        Dim Meas1 As Double 'optional chart measurement
        Dim Meas2 As Double 'optional chart measurement
        Dim Meas3 As Double 'optional chart measurement
        Dim Meas4 As Double 'optional chart measurement
        Dim Meas5 As Double 'optional chart measurement
        Dim Meas6 As Double 'optional chart measurement
        Dim Meas7 As Double 'optional chart measurement
        Dim Meas8 As Double 'optional chart measurement
        Dim Meas9 As Double 'optional chart measurement
        Dim Meas10 As Double 'optional chart measurement
        Dim MeasText1 As String 'optional chart data text
        Dim MeasText2 As String 'optional chart data text
        Dim MeasText3 As String 'optional chart data text
        Dim MeasText4 As String 'optional chart data text
        Dim MeasText5 As String 'optional chart data text
        Dim MeasText6 As String 'optional chart data text
        Dim MeasText7 As String 'optional chart data text
        Dim MeasText8 As String 'optional chart data text
        Dim MeasText9 As String 'optional chart data text
        Dim MeasText10 As String 'optional chart data text
        Dim DMeasText1 As String 'optional chart data text
        Dim DMeasText2 As String 'optional chart data text
        Dim DMeasText3 As String 'optional chart data text
        Dim DMeasText4 As String 'optional chart data text
        Dim DMeasText5 As String 'optional chart data text
        Dim DMeasText6 As String 'optional chart data text
        Dim DMeasText7 As String 'optional chart data text
        Dim DMeasText8 As String 'optional chart data text
        Dim DMeasText9 As String 'optional chart data text
        Dim DMeasText10 As String 'optional chart data text
    End Structure
    Structure NewPrintSettings
        Dim PrintScale As Integer
        Dim AllToBlack As Boolean
        Dim LineWidth As Integer
        Dim PrintScaleOn As Boolean
        Dim TileSelectOn As Boolean
        Dim PieceSelectOn As Boolean
        ''' <summary>
        ''' As a Short, the mark style holds only values from -32,768 to 32,767.
        ''' </summary>
        Dim PrintMarkStyle As Short
        Dim PrintSetup As Boolean
        Dim PrintMarks As Boolean
    End Structure
    Structure NewReminders
        Dim PrintNoSeams As Boolean
        Dim BackUp As Boolean
        Dim PrintMarks As Boolean
        Dim CheckUpdate As Boolean
        Dim PrintPDF As Boolean
        Dim TakeMeas As Boolean
        ''' <summary>
        ''' Reminder is an Integer beside the Boolean flags and starts at 0.
        ''' </summary>
        Dim Reminder As Integer
    End Structure
    Structure NewReportData
        Dim StyleNum As Boolean
        Dim StyleName As Boolean
        Dim DateCreated As Boolean
        Dim BodyType As Boolean
        Dim GarmentType As Boolean
        Dim Season As Boolean
        Dim StyleDescription As Boolean
        Dim PatternsList As Boolean
        Dim BaseSize As Boolean
        Dim SizeRange As Boolean
        Dim StyleVersion As Boolean
        Dim CompanyInfo As Boolean
    End Structure
    Structure NewTextSetting
        Dim FontName As String
        Dim TextHeight As Double
        Dim PrintText As Boolean
    End Structure
    Structure NewShowSettings
        Dim ShowUpdate As Boolean
        Dim ShowHelp As Boolean
        Dim ShowAllClients As Boolean
        Dim ShowMovies As Boolean
        Dim ShowAllCharts As Boolean
        Dim ShowAllStyles As Boolean
        Dim ShowMaterialType As String
        Dim ShowMaterialGroup As String
        Dim ShowView As Integer
        Dim ShowBodyType As Integer
        Dim ShowSeason As String
        Dim ShowGarmentType As String
        Dim ShowAllFiles As Boolean
        Dim ShowAllVendors As Boolean
        Dim ShowPatternSheets As Boolean
        Dim ShowNoPatternSheets As Boolean
        Dim ShowSpecSheets As Boolean
        Dim ShowNoSpecSheets As Boolean
        Dim StylesExpand As Boolean
        ''' <summary>
        ''' Until code sets them, both ShowTo and ShowFrom hold Date.MinValue, the default for a
        ''' Date.
        ''' </summary>
        Dim ShowTo As Date
        Dim ShowFrom As Date
    End Structure
    ''' <summary>
    ''' Same flags as NewContents, with an added Projects flag.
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
    ''' <summary>
    ''' Holds a point with Double coordinates, unlike System.Drawing.Point, which holds Integers, so
    ''' fractional positions survive here.
    ''' </summary>
    Structure Point2d
        Dim X As Double
        Dim Y As Double
    End Structure


    ''' <summary>
    ''' These Friend fields are the single shared instance of each record for the whole process. Any
    ''' code in the assembly can read or change them, and each starts with all members at their
    ''' defaults.
    ''' </summary>
    Friend udtGlobal As NewGlobalSetting
    ''' <summary>
    ''' New on a structure only produces its default value, so udtMeas and Calc start the same as
    ''' the fields declared without New.
    ''' </summary>
    Friend udtMeas As New Measures
    Friend Calc As New MeasCalculations
    Friend udtDisplay As NewDisplayRes
    Friend udtClient As NewClient
    Friend udtPrint As NewPrintSettings
    Friend udtCompany As NewCompanyInfo
    Friend udtShow As NewShowSettings
    Friend udtModules As NewInstalledModules
    Friend udtText As NewTextSetting
    Friend udtReminders As NewReminders
    Friend udtImagePath As NewImagePath
    Friend udtOptionalChart As NewOptionalChart
    Friend udtReportData As NewReportData
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos

End Module
