' Declares the plain data records that hold program preferences, client and company details,
' garment style choices with their option lists and display text, fitting values, measurement
' charts, print and layout options and several groups of section flags, then exposes one shared
' module-level variable of each record to the whole assembly. System.Drawing is imported for the
' Size, Point and Color field types. No methods are declared: every record is a value-type
' Structure with all-public fields, so other code reads and writes the shared variables field by
' field. Copying a shared variable into a local makes an independent copy, and edits to that copy
' are lost unless it is assigned back. Every field starts at its type's default (zero, False,
' Nothing or an empty drawing value), and nothing here checks ranges or keeps related fields
' consistent.
Imports System.Drawing

Partial Module modStructures
    ''' <summary>
    ''' Holds program-wide preferences, window geometry and session values in one record. Window
    ''' placement is stored twice: as separate Integers (formMainX, formMainY, formMainWidth,
    ''' formMainHeight) and as the Point and Size fields. Nothing here keeps the two forms in step,
    ''' so code that updates one must update the other itself.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Dim Program As String
        Dim ProgramTitle As String
        Dim SkinName As String
        Dim Language As String
        Dim LastUpdate As String
        Dim ProgramFlag As Integer
        Dim Name As String
        Dim Telephone As String
        Dim Email As String
        Dim AutoBackup As Boolean
        Dim DefaultFolder As String
        Dim BackUpInt As Integer
        Dim OpenDesignDefaultsFlag As Boolean
        Dim WomensChartName As String
        Dim ChildsChartName As String
        Dim MensChartName As String
        Dim ComputerID As Integer
        Dim LicenseID As Integer
        Dim LicensePW As String
        Dim SessionCode As String
        ''' <summary>
        ''' iUnits, dUnits, sYdUnits, sUnits and sUnitsAbr are independent fields of different
        ''' types. None is derived from another here, so a change of units has to set each one that
        ''' readers rely on.
        ''' </summary>
        Dim iUnits As Integer
        Dim dUnits As Double
        Dim sYdUnits As String
        Dim sUnits As String
        Dim sUnitsAbr As String
        Dim WindowState As Integer
        Dim ShowAllCharts As Boolean
        Dim ShowAllStyles As Boolean
        Dim UngroupOnOpenFlag As Boolean
        Dim RotateFlag As Boolean
        Dim OpenFitDefaultsFlag As Boolean
        Dim OptionalDataFlag As Boolean
        Dim HelpExpand As Boolean
        Dim LastOpenPath As String
        Dim LastSavePath As String
        Dim LastSavedGarmentType As Integer
        Dim Borders As Boolean
        Dim InterfaceStyle As Integer
        Dim BodyType As Integer
        Dim ModuleType As Integer
        Dim CameoModule As Integer
        Dim OpenPDS As Boolean
        Dim RoundUnits As Integer
        Dim OpenStyleName As String
        Dim OpenPE As Boolean
        Dim OpenYC As Boolean
        Dim IsLayout As Boolean
        Dim ShowSloper As Boolean
        Dim OpenExpand As Boolean
        Dim SaveExpand As Boolean
        Dim HomeNavExpand As Boolean
        Dim LabelDefaults As Boolean
        Dim MeasLabelDefaults As Boolean
        Dim LaunchInstance As Boolean
        Dim UpdateCollections As Boolean
        Dim NumCollections As Integer
        Dim formMainWidth As Integer
        Dim formMainHeight As Integer
        ''' <summary>
        ''' Size and Point are System.Drawing value types that default to 0 by 0 and (0, 0), so an
        ''' unassigned formMainSize or formMainPt reads as zero until it is loaded.
        ''' </summary>
        Dim formMainSize As Size
        Dim formMainX As Integer
        Dim formMainY As Integer
        Dim formMainPt As Point
        Dim formHelpWidth As Integer
        Dim formHelpHeight As Integer
        Dim formHelpSize As Size
        Dim formHelpX As Integer
        Dim formHelpY As Integer
        Dim formHelpPt As Point
        ''' <summary>
        ''' The text position is kept the same two ways as the form positions, as
        ''' formTextX/formTextY and as TextPt. It has no width, height or Size companion.
        ''' </summary>
        Dim formTextX As Integer
        Dim formTextY As Integer
        Dim TextPt As Point
        Dim ResetPEToolbar As Boolean
        Dim TouchMode As Boolean
    End Structure

    ''' <summary>
    ''' Each path is a String that is Nothing until assigned. No separator handling or existence
    ''' check is applied here, so joining these with file names depends on how callers filled them.
    ''' </summary>
    Friend Structure NewImagePath
        Dim Settings As String
        Dim GuideSheets As String
        Dim ChartPhotos As String
        Dim WildStyle As String
        Dim Layouts As String
        Dim Temp As String
        Dim Measurements As String
    End Structure

    ''' <summary>
    ''' Every flag starts False, so each entry reads as absent until it is set. The set is a fixed
    ''' list of named Booleans, and a new entry means a new field here.
    ''' </summary>
    Friend Structure NewInstalledModules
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
    ''' DateEntered is text, not a Date, so its format and any ordering by date depend entirely on
    ''' the string written into it. ChartActive is the only field that is not a String.
    ''' </summary>
    Friend Structure NewClient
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
    ''' Every field is a String, including Logo, which holds text rather than an Image object.
    ''' </summary>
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

    ''' <summary>
    ''' Six Boolean switches plus the Integer Reminder. PrintMarks here is a separate field from
    ''' NewPrintSettings.PrintMarks, and nothing links the two.
    ''' </summary>
    Friend Structure NewReminders
        Dim PrintNoSeams As Boolean
        Dim PrintMarks As Boolean
        Dim CheckUpdate As Boolean
        Dim PrintPDF As Boolean
        Dim TakeMeas As Boolean
        Dim NewCollections As Boolean
        Dim Reminder As Integer
    End Structure

    ''' <summary>
    ''' TextColor defaults to Color.Empty, whose alpha is 0, so text drawn with an unassigned color
    ''' is fully transparent. TextHeight, TextAngle and DimTextHeight default to 0.0.
    ''' </summary>
    Friend Structure NewTextSetting
        Dim TextHeight As Double
        Dim TextAngle As Double
        Dim FontName As String
        Dim TextColor As Color
        Dim DimTextHeight As Double
        Dim PrintText As Boolean
    End Structure

    ''' <summary>
    ''' Width and Height are 0 until assigned. Dividing a Double by either before then yields
    ''' Infinity or NaN rather than an error, while Integer division with the \ operator raises
    ''' DivideByZeroException.
    ''' </summary>
    Friend Structure NewDisplayRes
        Dim Width As Integer
        Dim Height As Integer
    End Structure

    ''' <summary>
    ''' Records one style: identifying text, an Integer choice per garment feature, Boolean on/off
    ''' features and String names for the view pictures. Many Integer fields share names with
    ''' String-array fields in NewStyleOptions and String fields in NewStyleText (UStyle,
    ''' SleeveCuff, CrotchCut). The names do not always line up, for example NotchShape here against
    ''' NotchType there, and LWaist here against LWaistline in NewStyleText. Matching them therefore
    ''' has to be done name by name.
    ''' </summary>
    Friend Structure NewStyle
        Dim StyleName As String
        Dim DateEntered As String
        Dim GarmentType As Integer
        Dim StyleActive As Boolean
        Dim Description As String 'Descriptive information
        Dim ShortDesc As String
        Dim WildStyle As Boolean
        Dim LayoutSaved As Boolean
        Dim Program As String
        Dim CollectionName As String
        Dim IsCollectionStyle As Boolean
        Dim Notes As String
        ''' <summary>
        ''' FrontView, SideView, BackView and StylePic are plain Strings that stay Nothing until
        ''' assigned, and no image is loaded or checked here.
        ''' </summary>
        Dim FrontView As String
        Dim SideView As String
        Dim BackView As String
        Dim UStyle As Integer 'Style options
        Dim LStyle As Integer
        Dim ULength As Integer
        Dim LWaist As Integer
        Dim FNeckline As Integer
        Dim BNeckline As Integer
        Dim UClosure As Integer
        Dim BClosure As Integer
        Dim LClosure As Integer
        Dim FDarts As Integer
        Dim BDarts As Integer
        Dim LDarts As Integer
        Dim NumFTorsoDarts As Integer
        Dim NumBTorsoDarts As Integer
        Dim NumFWaistDarts As Integer
        Dim NumBWaistDarts As Integer
        Dim FWaistStyle As Integer
        Dim BWaistStyle As Integer
        Dim UYoke As Integer
        Dim LYoke As Integer
        Dim YokeSeam As Integer
        Dim YokeStyle As Integer
        Dim FYoke As Boolean
        Dim BYoke As Boolean
        Dim CollarStyleLine As Integer
        Dim CollarStyle As Integer
        Dim CollarRollType As Integer
        Dim ShawlType As Integer
        Dim NotchShape As Integer
        Dim LapelStyle As Integer
        Dim LapelShape As Integer
        Dim Lining As Integer
        Dim CollarBand As Boolean
        Dim SleeveStyle As Integer
        Dim SleeveCuff As Integer
        Dim SleevePlacket As Integer
        Dim SleeveHemShape As Integer
        Dim SleeveGodetStyle As Integer
        Dim SleevePleat As Integer
        Dim SleeveSeam As Integer
        Dim SleeveDetachable As Boolean
        Dim RaglanStyle As Integer
        Dim ArmholeType As Integer
        Dim PeplumStyle As Integer
        Dim KimonoStyle As Integer
        Dim PantDartStyle As Integer
        Dim SkirtWrapShape As Integer
        Dim MidriffStyle As Integer
        Dim CbBackStyle As Integer
        Dim Styleline As Integer
        Dim InsetPleats As Integer
        Dim NumGores As Integer
        Dim NumTiers As Integer
        Dim SkirtFlounce As Integer
        Dim StrapStyle As Integer
        Dim CasingStyle As Integer
        Dim WaistFit As Integer
        Dim HemlineSweep As Integer
        Dim HemlineTreatment As Integer
        Dim HemShape As Integer
        Dim GodetStyle As Integer
        Dim FWaistPleats As Boolean
        Dim BWaistPleats As Boolean
        Dim BeltedFront As Boolean
        Dim BeltedBack As Boolean
        Dim CFBoxPleat As Boolean
        Dim CbBoxPleat As Boolean
        Dim SsBoxPleat As Boolean
        Dim FKickPleat As Boolean
        Dim BKickPleat As Boolean
        Dim BeltLoops As Boolean
        Dim SkortPanel As Boolean
        Dim LPocket As Integer 'Pocket options
        ''' <summary>
        ''' Pockets are eight numbered fields rather than an array. They are mirrored by Pocket1 to
        ''' Pocket8 in NewStyleText and by PktHeight1/PktWidth1 through PktHeight8/PktWidth8 in
        ''' NewStyleSetting. A ninth pocket means new fields in all three records plus updates to
        ''' any code that names them one by one.
        ''' </summary>
        Dim Pocket1 As Integer
        Dim Pocket2 As Integer
        Dim Pocket3 As Integer
        Dim Pocket4 As Integer
        Dim Pocket5 As Integer
        Dim Pocket6 As Integer
        Dim Pocket7 As Integer
        Dim Pocket8 As Integer
        Dim TrainStyle As Integer 'Train options
        Dim TrainWaist As Integer
        Dim TrainHemline As Integer
        Dim NumPleats As Integer
        Dim CrotchCut As Integer 'Pants options
        Dim PantLegStyle As Integer
        Dim WildCut As Boolean
        Dim PantsHemline As Integer
        Dim LeotardLegStyle As Integer
        Dim Silhouette As Integer 'Swimwear options
        ''' <summary>
        ''' TopLenOption has a matching flag in NewShowStyleOptions and text in NewStyleText, but no
        ''' option array in NewStyleOptions. SkirtLenOption, SheathLenOption, PantLenOption and
        ''' SleeveLenOption do have arrays there.
        ''' </summary>
        Dim TopLenOption As Integer 'body option
        Dim SkirtLenOption As Integer
        Dim SheathLenOption As Integer
        Dim PantLenOption As Integer
        Dim SleeveLenOption As Integer
        Dim CorsetTabs As Integer
        Dim FDartShape As Integer
        Dim BDartShape As Integer
        Dim DolmanSleeveStyle As Integer
        Dim LacingAdj As Boolean
        Dim InsetPanel As Integer
        Dim Ruching As Boolean
        Dim GloveStyle As Integer
        Dim Casing As Boolean
        Dim LappedShoulder As Boolean
        Dim Footies As Boolean
        Dim SnapCrotch As Boolean
        Dim NursingStyle As Boolean
        Dim BraCupCut As Integer
        Dim NumCupSeams As Integer
        Dim LowerBraBand As Integer
        Dim Mastectomy As Boolean
        Dim BraClosure As Integer
        Dim BraCupShape As Integer
        Dim UCupStyle As Integer
        Dim BraBackStyle As Integer
        Dim CrotchPanel As Boolean
        Dim PantyStyle As Integer
        Dim LeotardStyle As Integer
        Dim PanelStyle As Integer
        Dim PantGusset As Boolean
        Dim SleeveGusset As Boolean
        Dim KneePleat As Boolean
        Dim ShoulderPlacket As Boolean
        Dim NeckFinish As Integer
        Dim StylePic As String
        Dim SleeveTreatment As Integer
        Dim TrimType As Integer

    End Structure

    ''' <summary>
    ''' Holds lists of option labels, one String array per feature. Each array is Nothing in a new
    ''' record, and indexing it then raises NullReferenceException, so it must be allocated (by
    ''' ReDim or an array assignment) before use. Copying the record copies only the array
    ''' references, so both copies see changes to the same elements.
    ''' </summary>
    Friend Structure NewStyleOptions
        Dim UStyle() As String 'Style options
        Dim LStyle() As String
        Dim ULength() As String
        Dim LWaist() As String
        Dim FNeckline() As String
        Dim BNeckline() As String
        Dim UClosure() As String
        Dim LClosure() As String
        Dim BClosure() As String
        Dim UYoke() As String
        Dim LYoke() As String
        Dim YokeSeam() As String
        Dim YokeStyle() As String
        Dim NumFTorsoDarts() As String
        Dim NumBTorsoDarts() As String
        Dim NumFWaistDarts() As String
        Dim NumBWaistDarts() As String
        Dim FDarts() As String
        Dim BDarts() As String
        Dim LDarts() As String
        Dim FWaistStyle() As String
        Dim BWaistStyle() As String
        Dim CollarStyleLine() As String
        Dim CollarStyle() As String
        Dim CollarRollType() As String
        Dim ShawlType() As String
        Dim NotchType() As String
        Dim SleeveStyle() As String
        Dim SleeveCuff() As String
        Dim SleevePlacket() As String
        Dim SleeveHemShape() As String
        Dim SleeveGodetStyle() As String
        Dim SleevePleat() As String
        Dim SleeveSeam() As String
        Dim RaglanStyle() As String
        Dim NumTiers() As String
        Dim NumGores() As String
        Dim SkirtLenOption() As String
        Dim SheathLenOption() As String
        Dim PantLenOption() As String
        Dim SleeveLenOption() As String
        Dim PeplumStyle() As String
        Dim DartStyle() As String
        Dim ArmholeType() As String
        Dim Styleline() As String
        Dim CbBackStyle() As String
        Dim InsetPleats() As String
        ''' <summary>
        ''' NewStyle has no UPocket, UFlap or LFlap field. Its pockets are LPocket and Pocket1
        ''' through Pocket8, so these arrays cannot be paired with a NewStyle field by name.
        ''' </summary>
        Dim UPocket() As String
        Dim LPocket() As String
        Dim UFlap() As String
        Dim LFlap() As String
        Dim HemlineTreatment() As String
        Dim HemlineSweep() As String
        ''' <summary>
        ''' There are two hem shape lists, FHemShape and BHemShape, while NewStyle, NewStyleText and
        ''' NewStyleCount each carry a single HemShape.
        ''' </summary>
        Dim FHemShape() As String
        Dim BHemShape() As String
        Dim GodetStyle() As String
        Dim LegCut() As String
        Dim PantsHemline() As String
        Dim CrotchCut() As String
        Dim StrapStyle() As String
        Dim TrainStyle() As String
        Dim TrainWaist() As String
        Dim TrainHem() As String
        Dim CasingStyle() As String
        Dim SkirtWrapShape() As String
        Dim SkirtFlounce() As String
        Dim LeotardLegStyle() As String
        Dim Silhouette() As String
        Dim Casing() As String
        Dim Lining() As String
        Dim MidriffStyle() As String
        Dim KimonoStyle() As String
        Dim WaistFit() As String
        Dim BraAccessibility() As String
        Dim BraCupCut() As String
        Dim NumCupSeams() As String
        Dim LowerBraBand() As String
        Dim BraClosure() As String
        Dim BraCupShape() As String
        Dim UCupStyle() As String
        Dim BraBackStyle() As String
        Dim PantyStyle() As String
        Dim LeotardStyle() As String
        Dim CrotchPanel() As String
        Dim Pleats() As String
    End Structure

    ''' <summary>
    ''' All flags start False. Some names differ from their NewStyle counterparts, for example
    ''' FTorsoDarts here against NumFTorsoDarts, and PantLegCut against PantLegStyle.
    ''' </summary>
    Friend Structure NewShowStyleOptions
        Dim ULength As Boolean
        Dim WaistFit As Boolean
        Dim FDarts As Boolean
        Dim BDarts As Boolean
        Dim FTorsoDarts As Boolean
        Dim BTorsoDarts As Boolean
        Dim FWaistDarts As Boolean
        Dim BWaistDarts As Boolean
        Dim PantLegCut As Boolean
        Dim TopLenOption As Boolean
        Dim PantLenOption As Boolean
        Dim SleeveLenOption As Boolean
        Dim SheathLenOption As Boolean
        Dim SkirtLenOption As Boolean
    End Structure

    ''' <summary>
    ''' ShowAllCharts and ShowAllStyles also exist in NewGlobalSetting. They are independent fields,
    ''' and nothing here copies one into the other.
    ''' </summary>
    Friend Structure NewShowSettings
        Dim ShowUpdate As Boolean
        Dim ShowHelp As Boolean
        Dim ShowAllClients As Boolean
        Dim ShowMovies As Boolean
        Dim ShowAllCharts As Boolean
        Dim ShowAllStyles As Boolean
        Dim ShowAllFiles As Boolean
    End Structure

    ''' <summary>
    ''' Holds one String per feature, largely parallel to the Integer choices in NewStyle. It also
    ''' has text-only entries with no NewStyle counterpart, such as StretchFactor, WaistDart,
    ''' PantyStretch, BraStretch0 to BraStretch4 and BodiceStyle, so a one-to-one walk over NewStyle
    ''' fields does not cover it.
    ''' </summary>
    Friend Structure NewStyleText
        Dim UStyle As String 'Style options
        Dim LStyle As String
        Dim FNeckline As String
        Dim BNeckline As String
        Dim UClosure As String
        Dim BClosure As String
        Dim LClosure As String
        Dim FDarts As String
        Dim BDarts As String
        Dim LWaistline As String
        Dim LDarts As String
        Dim ULength As String
        Dim CollarStyle As String
        Dim CollarRollType As String
        Dim CollarStyleLine As String
        Dim ShawlType As String
        Dim NotchShape As String
        Dim LapelStyle As String
        Dim LapelShape As String
        Dim Lining As String
        Dim NeckFinish As String
        Dim SleeveStyle As String
        Dim SleeveCuff As String
        Dim SleeveLenOption As String
        Dim SleeveGodetStyle As String
        Dim SleevePlacket As String
        Dim SleeveHemShape As String
        Dim RaglanStyle As String
        Dim SleevePleat As String
        Dim SleeveSeam As String
        Dim TopLenOption As String
        Dim SkirtLenOption As String
        Dim SheathLenOption As String
        Dim PantLenOption As String
        Dim LPocket As String 'Pocket options
        Dim Pocket1 As String
        Dim Pocket2 As String
        Dim Pocket3 As String
        Dim Pocket4 As String
        Dim Pocket5 As String
        Dim Pocket6 As String
        Dim Pocket7 As String
        Dim Pocket8 As String
        Dim WaistFit As String
        Dim HemlineSweep As String
        Dim HemlineTreatment As String
        Dim HemShape As String
        Dim GodetStyle As String
        Dim InsetPleats As String
        Dim MidriffStyle As String
        Dim KimonoStyle As String
        Dim FWaistStyle As String
        Dim BWaistStyle As String
        Dim UYoke As String
        Dim LYoke As String
        Dim YokeSeam As String
        Dim YokeStyle As String
        Dim PantsHemline As String
        Dim PantLegStyle As String
        Dim CrotchCut As String
        Dim NumTiers As String
        Dim NumGores As String
        Dim CbBackStyle As String
        Dim PeplumStyle As String
        Dim SkirtWrapShape As String
        Dim SkirtFlounce As String
        Dim LeotardLegStyle As String
        Dim Silhouette As String
        Dim Styleline As String
        Dim TrainStyle As String
        Dim TrainWaist As String
        Dim TrainHemline As String
        Dim StretchFactor As String
        Dim PantDartStyle As String
        Dim FDartShape As String
        Dim BDartShape As String
        Dim WaistDart As String
        Dim PantyStretch As String
        ''' <summary>
        ''' BraStretch0 to BraStretch4 share their numeric suffixes with BraStretchType0 to 4 and
        ''' BraStretchReduction0 to 4 in NewStyleSetting. The suffix is the only thing tying the
        ''' three together.
        ''' </summary>
        Dim BraStretch0 As String
        Dim BraStretch1 As String
        Dim BraStretch2 As String
        Dim BraStretch3 As String
        Dim BraStretch4 As String
        Dim LowerBraBand As String
        Dim BraClosure As String
        Dim BraCupCut As String
        Dim StrapStyle As String
        Dim NumCupSeams As String
        Dim UCupStyle As String
        Dim BraBackStyle As String
        Dim BraCupShape As String
        Dim BodiceStyle As String
        Dim PantyStyle As String
        Dim LeotardStyle As String
        Dim CorsetTabs As String 'body options
        Dim InsetPanel As String
        Dim PanelStyle As String
        Dim SleeveTreatment As String
        Dim TrimType As String
    End Structure

    ''' <summary>
    ''' Numeric fitting values for the current style, with related quantities stored in different
    ''' numeric types. SkirtFinLength is a Double, while FinLength, SheathFinLength, PantsFinLength
    ''' and ShirtFinLength are Integers, as are SleeveFlare, HemFlare, PantFlare, FlareDepth and
    ''' PantHemCir. Converting a Double into one of these Integer fields with CInt uses banker's
    ''' rounding, so 2.5 becomes 2, 3.5 becomes 4, and any fraction is lost.
    ''' </summary>
    Friend Structure NewStyleSetting
        Dim BustCupAdj As Double 'Fitting options
        Dim TummyAdj As Double
        Dim FinLength As Integer
        Dim SheathFinLength As Integer
        Dim PantsFinLength As Integer
        Dim SkirtFinLength As Double
        Dim ShirtFinLength As Integer
        Dim ShoulderHeight As Double
        Dim ShoulderLength As Double
        Dim ShoulderPoint As Double
        Dim FShoulderPoint As Double
        Dim BShoulderPoint As Double
        Dim FYokeDepth As Double
        Dim BYokeDepth As Double
        Dim ButtonWidth As Double
        Dim CollarSpread As Double
        Dim CollarPoint As Double
        Dim CollarWidth As Double
        Dim NotchDepth As Double
        Dim NotchAngle As Double
        Dim NotchWidth As Double
        Dim PeakDepth As Double
        Dim LapelWidth As Double
        Dim LapelAngle As Double
        Dim NotchPoint As Double
        Dim Armdrop As Double
        Dim ArmDropSetting As Double
        ''' <summary>
        ''' DartPtVert and DartPtHorz also appear in NewOptionalChart. Those are separate storage,
        ''' and changing one pair leaves the other untouched.
        ''' </summary>
        Dim DartPtVert As Double
        Dim DartPtHorz As Double
        Dim SleeveGathers As Double
        Dim SleeveHemCir As Double
        Dim SleeveLength As Double
        Dim SleeveCapHeight As Double
        Dim SleeveHemWidth As Double
        Dim SleeveElbowCir As Double
        Dim SleeveElbowDepth As Double
        Dim SleevePleatWidth As Double
        Dim SleeveCapEase As Double
        Dim SleeveFlare As Integer
        Dim SleeveCuffWidth As Double
        Dim SleeveCuffLength As Double
        Dim CfExtension As Double
        Dim CbExtension As Double
        Dim FDartPosition As Double
        Dim BDartPosition As Double
        Dim FTorsoDartPosition As Double
        Dim BTorsoDartPosition As Double
        Dim LFDartLength As Double
        Dim LBDartLength As Double
        Dim UFDartLength As Double
        Dim UBDartLength As Double
        Dim ShoulderDartPos As Double
        Dim BShoulderDartLength As Double
        Dim DartOverride As Double
        Dim SideArmPoint As Double
        Dim SideWaistPoint As Double
        Dim SideHipPoint As Double
        Dim SSMove As Double
        Dim SsDrop As Double
        Dim CfDrop As Double
        Dim CbDrop As Double
        Dim FChestWidth As Double
        Dim FChestLevel As Double
        Dim BChestWidth As Double
        Dim BChestLevel As Double
        Dim FNeckDepth As Double
        Dim BNeckDepth As Double
        Dim NeckWidth As Double
        Dim NeckPoint As Double
        ''' <summary>
        ''' Neck values are held both combined (NeckSplit, NeckWidth, NeckPoint) and per side
        ''' (FNeckSplit/BNeckSplit, FNeckWidth/BNeckWidth, FNeckPoint/BNeckPoint). Nothing here
        ''' derives one from the others.
        ''' </summary>
        Dim FNeckSplit As Double
        Dim BNeckSplit As Double
        Dim NeckSplit As Double
        Dim FNeckHeight As Double
        Dim BNeckHeight As Double
        Dim FNeckWidth As Double
        Dim BNeckWidth As Double
        Dim FNeckPoint As Double
        Dim BNeckPoint As Double
        Dim FCrotchExt As Double
        Dim BCrotchExt As Double
        Dim FCrotchHeight As Double
        Dim FCrotchWidth As Double
        Dim BCrotchHeight As Double
        Dim BCrotchWidth As Double
        Dim PktDepth As Double
        Dim PktOpen As Double
        Dim BagDepth As Double
        Dim LPocketHeight As Double
        Dim LPocketWidth As Double
        Dim UPocketHeight As Double
        Dim UPocketWidth As Double
        Dim UFLapHeight As Double
        Dim UFlapWidth As Double
        Dim PantCuffWidth As Double
        Dim PantHemCir As Integer
        Dim KneeCir As Double
        Dim PantPanelWidth As Integer
        Dim PantFlare As Integer
        Dim KneeDepth As Double
        Dim ShortsInseamLength As Double
        Dim SkirtGathers As Double
        Dim HemFlare As Integer
        Dim WaistbandWidth As Double
        Dim PleatWidth As Double
        Dim KickPleatHeight As Double
        Dim BeltWidth As Double
        Dim HipShape As Double
        Dim LowWaist As Double
        Dim HipDepth As Double
        Dim FlareDepth As Integer
        Dim StrapWidth As Double
        Dim RuffleLength As Double
        Dim RuffleWidth As Double
        Dim RuffleGathers As Double
        Dim GodetHeight As Double
        Dim GodetWidth As Double
        ''' <summary>
        ''' FrontHemDepth and BackHemDepth are Integers, unlike HemWidth and most other depths in
        ''' this record, so they cannot hold fractional values.
        ''' </summary>
        Dim FrontHemDepth As Integer
        Dim BackHemDepth As Integer
        Dim Blousing As Integer
        Dim RaiseWaist As Double
        Dim SeamAll As Double
        Dim FacingWidth As Double
        Dim HemWidth As Double
        Dim ChestEase As Double
        Dim WaistEase As Double
        Dim HipEase As Double
        Dim CrotchEase As Double
        Dim CfWaistDepth As Double
        Dim CbWaistDepth As Double
        Dim CasingWidth As Double
        Dim ShoulderSeam As Double
        Dim CrotchWidth As Double
        Dim CollarBandWidth As Double
        Dim CollarBandHeight As Double
        Dim YokeGathers As Double
        Dim TrainLength As Integer
        Dim LYokeDepth As Double
        ''' <summary>
        ''' StretchType and PantyStretchType are Integers, while their matching StretchReduction and
        ''' PantyStretchReduction are Doubles further down. FourWayStretchReduction has no type
        ''' field of its own.
        ''' </summary>
        Dim StretchType As Integer
        Dim PantyStretchType As Integer
        Dim FootLength As Double
        Dim CfLength As Double
        Dim DartWidth As Double
        Dim BraHeight As Double
        Dim BraCfWidth As Double
        Dim BraCfHeight As Double
        Dim BraCbHeight As Double
        Dim BraBand As Double
        Dim BraUnderarmHeight As Double
        Dim FStrapOffset As Double
        Dim BStrapOffset As Double
        Dim FStrapLength As Double
        Dim BStrapLength As Double
        ''' <summary>
        ''' There are five numbered pairs, BraStretchType0 to 4 and BraStretchReduction0 to 4.
        ''' Without an array or index, the shared suffix is what ties a type to its reduction and to
        ''' BraStretch0 to 4 in NewStyleText.
        ''' </summary>
        Dim BraStretchType0 As Integer
        Dim BraStretchType1 As Integer
        Dim BraStretchType2 As Integer
        Dim BraStretchType3 As Integer
        Dim BraStretchType4 As Integer
        Dim StretchReduction As Double
        Dim FourWayStretchReduction As Double
        Dim PantyStretchReduction As Double
        Dim BraStretchReduction0 As Double
        Dim BraStretchReduction1 As Double
        Dim BraStretchReduction2 As Double
        Dim BraStretchReduction3 As Double
        Dim BraStretchReduction4 As Double
        Dim SideDartPos As Double
        Dim PantHemMove As Double
        Dim PktHeight1 As Double
        Dim PktWidth1 As Double
        Dim PktHeight2 As Double
        Dim PktWidth2 As Double
        Dim PktHeight3 As Double
        Dim PktWidth3 As Double
        Dim PktHeight4 As Double
        Dim PktWidth4 As Double
        Dim PktHeight5 As Double
        Dim PktWidth5 As Double
        Dim PktHeight6 As Double
        Dim PktWidth6 As Double
        Dim PktHeight7 As Double
        Dim PktWidth7 As Double
        Dim PktHeight8 As Double
        Dim PktWidth8 As Double
        Dim BodiceGathers As Double
        Dim TorsoCir As Double
        Dim ZipperType As Integer
    End Structure

    ''' <summary>
    ''' Pairs a style's name and GarmentType with one Boolean per feature. Some flag names repeat
    ''' NewStyleOptions arrays (DartStyle, Pleats, BraAccessibility), while others differ from
    ''' NewStyle, for example FNeck against FNeckline, Linings against Lining, and SleeveRaglanStyle
    ''' against RaglanStyle. Any mapping between the records has to follow each name individually.
    ''' </summary>
    Friend Structure NewStyleCount
        Dim StyleName As String
        Dim GarmentType As Integer
        Dim UStyle As Boolean
        Dim LStyle As Boolean
        Dim ULength As Boolean
        Dim LWaist As Boolean
        Dim FNeck As Boolean
        Dim BNeck As Boolean
        Dim UClosure As Boolean
        Dim LClosure As Boolean
        Dim BClosure As Boolean
        Dim UYoke As Boolean
        Dim NumFTorsoDarts As Boolean
        Dim NumBTorsoDarts As Boolean
        Dim NumFWaistDarts As Boolean
        Dim NumBWaistDarts As Boolean
        Dim FDarts As Boolean
        Dim BDarts As Boolean
        Dim LDarts As Boolean
        Dim FWaistStyle As Boolean
        Dim BWaistStyle As Boolean
        Dim CollarStyle As Boolean
        Dim CollarStyleline As Boolean
        Dim CollarShawlType As Boolean
        Dim CollarLapelStyle As Boolean
        Dim CollarRollType As Boolean
        Dim CollarBand As Boolean
        Dim SleeveStyle As Boolean
        Dim SleeveSeam As Boolean
        Dim SleeveHemShape As Boolean
        Dim SleevePlacket As Boolean
        Dim SleeveCuff As Boolean
        Dim SleeveGodetStyle As Boolean
        Dim SleevePleat As Boolean
        Dim SleeveDetachable As Boolean
        Dim SleeveGusset As Boolean
        Dim SleeveRaglanStyle As Boolean
        Dim SkirtLenOption As Boolean
        Dim SheathLenOption As Boolean
        Dim PantLenOption As Boolean
        Dim SleeveLenOption As Boolean
        Dim DartStyle As Boolean
        Dim CbBackStyle As Boolean
        Dim InsetPleats As Boolean
        Dim LPocket As Boolean
        Dim HemlineTreatment As Boolean
        Dim HemlineSweep As Boolean
        Dim HemShape As Boolean
        Dim PantLegStyle As Boolean
        Dim PantsHemline As Boolean
        Dim CrotchCut As Boolean
        Dim WildCut As Boolean
        Dim SkortPanel As Boolean
        Dim TrainStyle As Boolean
        Dim FWaistDartStyle As Boolean
        Dim BWaistDartStyle As Boolean
        Dim LeotardLegStyle As Boolean
        Dim Silhouette As Boolean
        Dim ShoulderPlacket As Boolean
        Dim Linings As Boolean
        Dim KimonoStyle As Boolean
        Dim WaistFit As Boolean
        Dim BraAccessibility As Boolean
        Dim BraCupCut As Boolean
        Dim NumCupSeams As Boolean
        Dim LowerBraBand As Boolean
        Dim BraClosure As Boolean
        Dim BraCupShape As Boolean
        Dim UCupStyle As Boolean
        Dim BraBackStyle As Boolean
        Dim PantyStyle As Boolean
        Dim LeotardStyle As Boolean
        Dim CrotchPanel As Boolean
        Dim Pleats As Boolean
    End Structure

    ''' <summary>
    ''' Color starts as Color.Empty with alpha 0, so drawing with an unassigned record shows nothing
    ''' visible. Layer, Style, Width and Type all start at 0.
    ''' </summary>
    Friend Structure NewObjectSetting
        Dim Layer As Integer
        Dim Color As Color
        Dim Style As Integer
        Dim Width As Integer
        Dim Type As Integer
    End Structure
    ''' <summary>
    ''' Each measurement from Height to OpenWidth has a Boolean partner with a b prefix (Height with
    ''' bHeight, OpenWidth with bOpenWidth). Nothing here ties a value to its flag, so code that
    ''' sets one decides whether to set the other. HandleLength has no partner flag.
    ''' </summary>
    Friend Structure NewAccessorySetting
        Dim Height As Double 'Fitting options
        Dim Length As Double
        Dim Width As Double
        Dim Diameter As Double
        Dim Depth As Double
        Dim Circum As Double
        Dim OpenHeight As Double
        Dim OpenWidth As Double
        Dim bHeight As Boolean
        Dim bLength As Boolean
        Dim bWidth As Boolean
        Dim bDiameter As Boolean
        Dim bDepth As Boolean
        Dim bCircum As Boolean
        Dim bOpenHeight As Boolean
        Dim bOpenWidth As Boolean
        Dim HandleLength As Double ''Needs initialized because there is no default setting.
    End Structure

    ''' <summary>
    ''' Holds three parallel sets of ten numbered Strings (Note, DNote, NoteText) matched only by
    ''' their suffix, plus GeneralNotes and the CustomNotes switch. They are fields, not arrays, so
    ''' reaching entry 7 means naming Note7, DNote7 and NoteText7 explicitly.
    ''' </summary>
    Friend Structure NewNotes
        Dim Note1 As String
        Dim Note2 As String
        Dim Note3 As String
        Dim Note4 As String
        Dim Note5 As String
        Dim Note6 As String
        Dim Note7 As String
        Dim Note8 As String
        Dim Note9 As String
        Dim Note10 As String
        Dim DNote1 As String
        Dim DNote2 As String
        Dim DNote3 As String
        Dim DNote4 As String
        Dim DNote5 As String
        Dim DNote6 As String
        Dim DNote7 As String
        Dim DNote8 As String
        Dim DNote9 As String
        Dim DNote10 As String
        Dim NoteText1 As String
        Dim NoteText2 As String
        Dim NoteText3 As String
        Dim NoteText4 As String
        Dim NoteText5 As String
        Dim NoteText6 As String
        Dim NoteText7 As String
        Dim NoteText8 As String
        Dim NoteText9 As String
        Dim NoteText10 As String
        Dim GeneralNotes As String
        Dim CustomNotes As Boolean
    End Structure

    ''' <summary>
    ''' Fixed optional measurements of mixed type. ShortLength, KneeLength, FloorLength,
    ''' InseamLength, KneeDepth and SideseamFloor are Integers, while ElbowLength, WristLength,
    ''' UnderBust, HighHipCir and the Meas fields are Doubles. Meas1 to Meas10 pair by suffix with
    ''' MeasText1 to MeasText10 and DMeasText1 to DMeasText10.
    ''' </summary>
    Friend Structure NewOptionalChart
        Dim ShortLength As Integer
        Dim KneeLength As Integer
        Dim FloorLength As Integer
        Dim InseamLength As Integer
        Dim ElbowLength As Double
        Dim WristLength As Double
        Dim KneeDepth As Integer
        ''' <summary>
        ''' UnderBust also exists in Measures. The two fields are independent, so updating a chart
        ''' does not change this one.
        ''' </summary>
        Dim UnderBust As Double
        Dim DartPtVert As Double
        Dim DartPtHorz As Double
        Dim HighHipCir As Double
        Dim SideseamFloor As Integer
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
    ''' These fields are declared Public, which inside a Structure means the same as the Dim used
    ''' elsewhere. PrintMarkStyle is a Short holding -32768 to 32767, so converting a larger Integer
    ''' into it raises OverflowException.
    ''' </summary>
    Friend Structure NewPrintSettings
        Public PrintScale As Integer
        Public AllToBlack As Boolean
        Public LineWidth As Integer
        Public PrintScaleOn As Boolean
        Public TileSelectOn As Boolean
        Public PieceSelectOn As Boolean
        Public PrintMarkStyle As Short
        Public PrintSetup As Boolean
        Public PrintMarks As Boolean
    End Structure
    ''' <summary>
    ''' LayoutCount is a separate Integer beside the Layouts array, and nothing here ties the count
    ''' to the array length. Layouts is Nothing until allocated, so indexing it then throws even
    ''' when LayoutCount is above zero.
    ''' </summary>
    Friend Structure newLayoutDetails
        Dim LayoutName As String
        Dim LayoutCount As Integer
        Dim sSpread As String
        Dim FabricDesc As String
        Dim Swatch As String
        Dim SpreadType As Integer
        Dim FWidth As Double
        Dim FLength As Double
        Dim TopSelvage As Double
        Dim BottomSelvage As Double
        Dim Layouts() As String
    End Structure

    ''' <summary>
    ''' Holds one Boolean per summary item. Many share names with NewStyleSetting fields (ChestEase,
    ''' FNeckDepth, SleeveLength), but some differ, for example FLDartLength here against
    ''' LFDartLength there, and RaiseWaistline against RaiseWaist.
    ''' </summary>
    Friend Structure NewSummaryDetail
        Dim UClosure As Boolean
        Dim BClosure As Boolean
        Dim HemSweep As Boolean
        Dim CorsetTabs As Boolean
        Dim FNeckline As Boolean
        Dim NeckFinish As Boolean
        Dim Collar As Boolean
        Dim Sleeve As Boolean
        Dim SleeveSeam As Boolean
        Dim SleeveCuff As Boolean
        Dim LacingAdj As Boolean
        Dim ArmShape As Boolean
        Dim NeckShape As Boolean
        Dim Seams As Boolean
        Dim ChestEase As Boolean
        Dim WaistEase As Boolean
        Dim HipEase As Boolean
        Dim CrotchEase As Boolean
        Dim FNeckDepth As Boolean
        Dim BNeckDepth As Boolean
        Dim NeckWidth As Boolean
        Dim CollarWidth As Boolean
        Dim ShoulderHeight As Boolean
        Dim ShoulderLength As Boolean
        Dim ShoulderPoint As Boolean
        Dim Armhole As Boolean
        Dim RaiseWaistline As Boolean
        Dim Button As Boolean
        Dim BodiceGathers As Boolean
        Dim SkirtGathers As Boolean
        Dim BodiceLength As Boolean
        Dim CfLength As Boolean
        Dim SkirtLength As Boolean
        Dim TrainLength As Boolean
        Dim Flare As Boolean
        Dim GodetHeight As Boolean
        Dim GodetWidth As Boolean
        Dim CfWaistDepth As Boolean
        Dim CbWaistDepth As Boolean
        Dim FLDartLength As Boolean
        Dim FUDartLength As Boolean
        Dim BUDartLength As Boolean
        Dim BLDartLength As Boolean
        Dim DartPtVert As Boolean
        Dim DartPtHorz As Boolean
        Dim SleeveHemCir As Boolean
        Dim SleeveLength As Boolean
        Dim SleeveCuffWidth As Boolean
        Dim SleeveCuffLength As Boolean
        Dim SleeveCapHeight As Boolean
        Dim SleeveGathers As Boolean
        Dim SleeveFlare As Boolean
        Dim SleeveElbowCir As Boolean
        Dim SleeveElbowDepth As Boolean
        Dim RuffleWidth As Boolean
        Dim RuffleGathers As Boolean
    End Structure

    ''' <summary>
    ''' These Boolean flags are named after Measures fields such as BSlope, Cf, FWidth, BustDepth
    ''' and BustRadius. BustApex is the only flag with no Measures field of that name.
    ''' </summary>
    Friend Structure MeasCalculations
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
    ''' Holds one measurement chart and is used for both udtMeas and udtBaseMeas. The record holds
    ''' only numbers, Booleans and immutable Strings, so an assignment such as udtBaseMeas = udtMeas
    ''' takes a full snapshot. If udtMeas.ChestCir later changes from 90 to 92, udtBaseMeas.ChestCir
    ''' stays at 90.
    ''' </summary>
    Friend Structure Measures
        Dim ChartName As String
        Dim ChestCir As Double
        Dim BWidth As Double
        Dim NeckCir As Double
        Dim WaistCir As Double
        Dim HipCir As Double
        Dim CrotchLength As Double
        Dim Height As Double
        Dim Weight As Double
        ''' <summary>
        ''' BraCupSize, Age and DateEntered are text rather than numbers or dates, so any arithmetic
        ''' or comparison on them needs an explicit conversion.
        ''' </summary>
        Dim BraCupSize As String
        Dim Cf As Double
        Dim FWidth As Double
        Dim FSlope As Double
        Dim ShLth As Double
        Dim Cb As Double
        Dim BSlope As Double
        Dim Bicep As Double
        Dim ShWrist As Double
        Dim UnderBust As Double
        Dim BustRadius As Double
        Dim BustPoint As Double
        Dim BraBustPt As Double
        Dim BraBustCir As Double
        Dim BustCurve As Double
        Dim BustMound As Double
        Dim BustDepth As Double
        Dim SeatedFigure As Boolean
        Dim Age As String
        Dim DateEntered As String
        Dim Notes As String
        Dim ChartActive As Boolean
        ''' <summary>
        ''' Units is stored per chart, separately from the unit fields in NewGlobalSetting. Nothing
        ''' here converts measurement values when the two differ.
        ''' </summary>
        Dim Units As Integer
        Dim BodySide As Integer
        Dim ChartType As Integer
        Dim Program As String
        Dim Photo1 As String
        Dim Photo2 As String
        Dim Photo3 As String
    End Structure

    ''' <summary>
    ''' Holds ten numbered Length values and two Width values, all Doubles starting at 0.0,
    ''' addressed only by their suffix.
    ''' </summary>
    Friend Structure NewLength
        Dim Length1 As Double
        Dim Length2 As Double
        Dim Length3 As Double
        Dim Length4 As Double
        Dim Length5 As Double
        Dim Length6 As Double
        Dim Length7 As Double
        Dim Length8 As Double
        Dim Length9 As Double
        Dim Length10 As Double
        Dim Width1 As Double
        Dim Width2 As Double
    End Structure

    ''' <summary>
    ''' NewLearning, NewContents and NewVideos hold overlapping Boolean sets, but they are distinct
    ''' types and cannot be assigned to one another. NewLearning has Printing and Projects but no
    ''' Meas. NewContents has Print and Meas but no Projects. NewVideos has Print, Meas and
    ''' Projects.
    ''' </summary>
    Friend Structure NewLearning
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

    Friend Structure NewContents
        ''' <summary>
        ''' All is an ordinary field, and nothing here sets or clears the other flags when it
        ''' changes.
        ''' </summary>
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

    ''' <summary>
    ''' Coordinates are Doubles, unlike System.Drawing.Point, which is Integer-based. Converting
    ''' with CInt uses banker's rounding, so (1.5, 2.5) becomes (2, 2) and fractional positions are
    ''' lost.
    ''' </summary>
    Friend Structure Point2d
        Public X As Double
        Public Y As Double
    End Structure

    ''' <summary>
    ''' Holds one shared instance of each record, visible throughout the assembly because it is
    ''' Friend. Fields can be written in place, as in udtGlobal.AutoBackup = True. Copying a
    ''' variable into a local and editing the local leaves the shared one unchanged.
    ''' </summary>
    Friend udtGlobal As NewGlobalSetting
    Friend udtClient As NewClient
    Friend udtPrint As NewPrintSettings
    Friend udtSetting As NewStyleSetting
    Friend udtStyle As NewStyle
    Friend udtStyleText As NewStyleText
    Friend udtText As NewTextSetting
    Friend udtNotes As NewNotes
    Friend udtReminders As NewReminders
    Friend udtDisplay As NewDisplayRes
    Friend udtOptionalChart As NewOptionalChart
    Friend udtLayout As newLayoutDetails
    ''' <summary>
    ''' There is a single shared NewObjectSetting, so code that sets it for one object overwrites
    ''' the values any other object was using.
    ''' </summary>
    Friend Obj As NewObjectSetting
    Friend udtAccess As NewAccessorySetting
    Friend udtLength As NewLength
    Friend udtCount As NewStyleCount
    ''' <summary>
    ''' udtLayout and udtOptions are the only globals whose records contain arrays. A local copy of
    ''' either still shares array elements with the global, unlike every other record here.
    ''' </summary>
    Friend udtOptions As NewStyleOptions
    Friend udtShowOptions As NewShowStyleOptions
    Friend udtModules As NewInstalledModules
    Friend udtShow As NewShowSettings
    Friend udtCompany As NewCompanyInfo
    Friend udtImagePath As NewImagePath
    Friend udtSumDetails As NewSummaryDetail
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos
    Friend Calc As MeasCalculations
    Friend udtMeas As Measures
    ''' <summary>
    ''' This is separate storage of the same type as udtMeas. As a value type, it changes only when
    ''' assigned directly, never through edits to udtMeas.
    ''' </summary>
    Friend udtBaseMeas As Measures

End Module
