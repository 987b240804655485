''' <summary>
''' Defines the value-type records that carry program settings, style choices and their display
''' text, print and text options, body measurements, fit defaults and the working shell, and
''' declares one shared instance of each at the end. Other modules read and write those instances by
''' name: modSloperStyles reads udtShell and udtMeas, and modText reads udtText, udtStyle,
''' udtStyleText and udtMeas. Because each record is a structure, assigning one copies every field,
''' and changes made to a copy never reach the shared instance. Until code sets them, numeric fields
''' are 0, Booleans are False and strings are Nothing.
''' </summary>
Module modStructures

    ''' <summary>
    ''' Window geometry is held twice, as formMainPt and formMainSize and as the separate formMainX,
    ''' formMainY, formMainWidth and formMainHeight integers. Nothing in this structure ties the two
    ''' sets together.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Dim AutoBackup As Boolean
        Dim BackUpInt As Integer
        Dim BodyType As Integer
        Dim Borders As Boolean
        Dim CameoModule As Integer
        Dim ComputerID As Integer
        Dim DefaultFolder As String
        ''' <summary>
        ''' Units appear three ways here, as dUnits, iUnits and the sUnits strings, and each is set
        ''' on its own. The structure does not derive one from another.
        ''' </summary>
        Dim dUnits As Double
        Dim Email As String
        Dim formHelpHeight As Integer
        Dim formHelpWidth As Integer
        Dim formHelpX As Integer
        Dim formHelpY As Integer
        Dim formMainHeight As Integer
        Dim formMainPt As Point
        Dim formMainSize As Size
        Dim formMainWidth As Integer
        Dim formMainX As Integer
        Dim formMainY As Integer
        Dim HomeNavExpand As Boolean
        Dim InterfaceStyle As Integer
        Dim iUnits As Integer
        Dim LabelDefaults As Boolean
        Dim LastOpenPath As String
        Dim LastSavePath As String
        Dim LastUpdate As String
        Dim LicenseID As Integer
        Dim LicensePW As String
        Dim MeasLabelDefaults As Boolean
        Dim Name As String
        Dim OpenDesignDefaultsFlag As Boolean
        Dim OpenExpand As Boolean
        Dim OpenFitDefaultsFlag As Boolean
        Dim OpenStyleName As String
        Dim OptionalDataFlag As Boolean
        Dim Program As String
        Dim ProgramFlag As Integer
        Dim ProgramTitle As String
        Dim RoundUnits As Integer
        Dim SaveExpand As Boolean
        Dim ShowAllCharts As Boolean
        Dim ShowSloper As Boolean
        Dim SkinName As String
        Dim sUnits As String
        Dim sUnitsAbr As String
        Dim sYdUnits As String
        Dim Telephone As String
        Dim TouchMode As Boolean
        Dim WindowState As Integer
        Dim WomensChartName As String
    End Structure

    ''' <summary>
    ''' Fields here are declared Public while the other structures use Dim. Inside a structure both
    ''' give public members, so access is the same.
    ''' </summary>
    Friend Structure NewPrintSettings
        Public AllToBlack As Boolean
        Public LineWidth As Integer
        Public PrintMarks As Boolean
        ''' <summary>
        ''' Short is a 16-bit integer, so the mark style must fit between -32768 and 32767.
        ''' </summary>
        Public PrintMarkStyle As Short
    End Structure

    Friend Structure NewStyleSetting
        Dim Armdrop As Double
        Dim BChestLevel As Double
        Dim BChestWidth As Double
        Dim Blousing As Integer
        Dim BNeckDepth As Double
        Dim BNeckHeight As Double
        Dim BNeckPoint As Double
        Dim BNeckWidth As Double
        Dim BShoulderDartLength As Double
        Dim BShoulderPoint As Double
        Dim BTorsoDartPosition As Double
        Dim BustCupAdj As Double
        Dim ButtonWidth As Double
        Dim CbDrop As Double
        Dim CbExtension As Double
        Dim CbWaistDepth As Double
        Dim CfDrop As Double
        Dim CfExtension As Double
        Dim CfWaistDepth As Double
        Dim ChestEase As Double
        Dim CollarBandHeight As Double
        Dim CollarBandWidth As Double
        Dim CollarSpread As Double
        Dim CollarWidth As Double
        Dim DartPtHorz As Double
        Dim DartPtVert As Double
        Dim FacingWidth As Double
        Dim FChestLevel As Double
        Dim FChestWidth As Double
        ''' <summary>
        ''' Most settings here are Double, but FinLength, FlareDepth, FrontHemDepth, HemFlare and
        ''' TrainLength are Integer. A Double converted into them rounds half to even, so 2.5
        ''' becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Dim FinLength As Integer
        Dim FlareDepth As Integer
        Dim FNeckDepth As Double
        Dim FNeckHeight As Double
        Dim FNeckPoint As Double
        Dim FNeckWidth As Double
        Dim FrontHemDepth As Integer
        Dim FShoulderPoint As Double
        Dim HemFlare As Integer
        Dim HemWidth As Double
        Dim HipDepth As Double
        Dim HipEase As Double
        Dim KickPleatHeight As Double
        Dim KneeDepth As Double
        Dim LapelAngle As Double
        Dim LapelWidth As Double
        Dim LFDartLength As Double
        Dim NeckPoint As Double
        Dim NeckWidth As Double
        Dim NotchDepth As Double
        Dim NotchWidth As Double
        Dim PeakDepth As Double
        Dim PleatWidth As Double
        Dim RaiseWaist As Double
        Dim RuffleWidth As Double
        Dim SeamAll As Double
        Dim ShoulderHeight As Double
        Dim ShoulderLength As Double
        Dim SideArmPoint As Double
        Dim SideHipPoint As Double
        Dim SleeveCapHeight As Double
        Dim SleeveElbowDepth As Double
        Dim SleeveHemCir As Double
        Dim SleeveLength As Double
        Dim SsDrop As Double
        Dim SSMove As Double
        Dim StretchReduction As Double
        Dim TrainLength As Integer
        Dim TummyAdj As Double
        Dim UFDartLength As Double
    End Structure

    ''' <summary>
    ''' Choices are stored as Integer codes, and their readable labels live in NewStyleText.
    ''' DrawCFText matches the label for LClosure rather than the code.
    ''' </summary>
    Friend Structure NewStyle
        Dim ArmholeType As Integer
        Dim BClosure As Integer
        Dim BDarts As Integer
        Dim BDartShape As Integer
        Dim BeltedBack As Boolean
        Dim BeltedFront As Boolean
        Dim BeltLoops As Boolean
        Dim BKickPleat As Boolean
        Dim BNeckline As Integer
        Dim BWaistPleats As Boolean
        Dim BWaistStyle As Integer
        Dim BYoke As Boolean
        Dim CbBackStyle As Integer
        Dim CbBoxPleat As Boolean
        Dim CFBoxPleat As Boolean
        Dim CollarBand As Boolean
        Dim CollarRollType As Integer
        Dim CollarStyle As Integer
        Dim CollarStyleLine As Integer
        Dim CrotchCut As Integer
        Dim Description As String
        Dim FDarts As Integer
        Dim FDartShape As Integer
        Dim FKickPleat As Boolean
        Dim FNeckline As Integer
        Dim FWaistPleats As Boolean
        Dim FWaistStyle As Integer
        Dim FYoke As Boolean
        Dim HemlineSweep As Integer
        Dim HemlineTreatment As Integer
        Dim HemShape As Integer
        Dim InsetPanel As Integer
        Dim KimonoStyle As Integer
        Dim LapelShape As Integer
        Dim LapelStyle As Integer
        ''' <summary>
        ''' This is the integer closure code. DrawCFText tests the text field NewStyleText.LClosure
        ''' instead, so setting only this one does not change the centre-front label.
        ''' </summary>
        Dim LClosure As Integer
        Dim Lining As Integer
        Dim LPocket As Integer
        Dim LStyle As Integer
        Dim LWaist As Integer
        Dim LYoke As Integer
        Dim NotchShape As Integer
        Dim NumBTorsoDarts As Integer
        ''' <summary>
        ''' NumBWaistDarts is also declared in Defaults and Shell. The three are separate fields
        ''' with no link in these declarations.
        ''' </summary>
        Dim NumBWaistDarts As Integer
        Dim NumFTorsoDarts As Integer
        Dim NumGores As Integer
        Dim PanelStyle As Integer
        Dim PantLegStyle As Integer
        Dim PantLenOption As Integer
        Dim PantsHemline As Integer
        Dim RaglanStyle As Integer
        Dim ShawlType As Integer
        Dim SheathLenOption As Integer
        Dim ShoulderPlacket As Boolean
        Dim SkirtFlounce As Integer
        Dim SkirtLenOption As Integer
        Dim SkirtWrapShape As Integer
        Dim SleeveCuff As Integer
        Dim SleeveDetachable As Boolean
        Dim SleeveGusset As Boolean
        Dim SleeveHemShape As Integer
        Dim SleeveLenOption As Integer
        Dim SleevePlacket As Integer
        Dim SleeveSeam As Integer
        Dim SleeveStyle As Integer
        Dim SsBoxPleat As Boolean
        Dim Styleline As Integer
        ''' <summary>
        ''' DrawText prints a Style line only when this is not empty. An unset name is Nothing,
        ''' which VB compares equal to "", so it also skips the line and the date is placed one step
        ''' higher.
        ''' </summary>
        Dim StyleName As String
        Dim TrainHemline As Integer
        Dim TrainStyle As Integer
        Dim UClosure As Integer
        Dim ULength As Integer
        Dim WaistFit As Integer
        Dim YokeSeam As Integer
    End Structure

    ''' <summary>
    ''' These are the display labels for NewStyle's codes. DrawCFText compares LClosure to fixed
    ''' labels such as "Front Zipper" and "Side Gusset", so the stored text must match one of them,
    ''' or for garment types 6 and 8 the centre-front label comes out empty.
    ''' </summary>
    Friend Structure NewStyleText
        Dim BClosure As String
        Dim BDarts As String
        Dim BNeckline As String
        Dim BodiceStyle As String
        Dim BWaistStyle As String
        Dim CollarStyle As String
        Dim FDarts As String
        Dim FNeckline As String
        Dim FWaistStyle As String
        Dim HemlineSweep As String
        Dim HemlineTreatment As String
        Dim HemShape As String
        Dim LClosure As String
        Dim Lining As String
        Dim LPocket As String
        Dim LStyle As String
        Dim LWaistline As String
        Dim LYoke As String
        Dim MidriffStyle As String
        Dim PanelStyle As String
        Dim PeplumStyle As String
        Dim SkirtFlounce As String
        Dim SkirtWrapShape As String
        Dim SleeveCuff As String
        Dim SleeveHemShape As String
        Dim SleeveLenOption As String
        Dim SleevePlacket As String
        Dim SleeveSeam As String
        Dim SleeveStyle As String
        Dim TrainHemline As String
        Dim TrainStyle As String
        Dim TrainWaist As String
        Dim UClosure As String
        Dim UStyle As String
        Dim WaistFit As String
    End Structure

    Friend Structure NewTextSetting
        Dim FontName As String
        ''' <summary>
        ''' Every routine in modText checks this first. When it is False they place no text and
        ''' leave the CAD text angle, height, layer and colour untouched.
        ''' </summary>
        Dim PrintText As Boolean
        ''' <summary>
        ''' Rotated labels are drawn at a fixed 0.125 and then set back to this value. DrawText
        ''' steps each line down 1.5 times this value, so a height of 0.2 gives 0.3 per line.
        ''' </summary>
        Dim TextHeight As Double
    End Structure

    Friend Structure NewReminders
        Dim PrintMarks As Boolean
        Dim PrintNoSeams As Boolean
        Dim PrintPDF As Boolean
        Dim TakeMeas As Boolean
    End Structure

    Friend Structure NewDisplayRes
        Dim Height As Integer
        Dim Width As Integer
    End Structure

    ''' <summary>
    ''' Fields are declared in name order, so text 10 sits between 1 and 2. Code that refers to them
    ''' by name is unaffected.
    ''' </summary>
    Friend Structure NewOptionalChart
        Dim DMeasText1 As String
        Dim DMeasText10 As String
        Dim DMeasText2 As String
        Dim DMeasText3 As String
        Dim DMeasText4 As String
        Dim DMeasText5 As String
        Dim DMeasText6 As String
        Dim DMeasText7 As String
        Dim DMeasText8 As String
        Dim DMeasText9 As String
        Dim MeasText1 As String
        Dim MeasText10 As String
        Dim MeasText2 As String
        Dim MeasText3 As String
        Dim MeasText4 As String
        Dim MeasText5 As String
        Dim MeasText6 As String
        Dim MeasText7 As String
        Dim MeasText8 As String
        Dim MeasText9 As String
    End Structure

    ''' <summary>
    ''' These are on/off flags for optional parts of the program, all False until set.
    ''' </summary>
    Friend Structure NewInstalledModules
        Dim BLB As Boolean
        Dim CYVERA As Boolean
        Dim FENTEVEX As Boolean
        Dim GRD As Boolean
        Dim MTF As Boolean
        Dim PDS As Boolean
        Dim VELROVEX As Boolean
        Dim VELSANIA As Boolean
    End Structure

    Friend Structure NewImagePath
        Dim ChartPhotos As String
        Dim Measurements As String
        Dim Settings As String
        Dim Temp As String
    End Structure

    Friend Structure MeasCalculations
        Dim BraBustCir As Boolean
        Dim BraBustPt As Boolean
        Dim BustCurve As Boolean
        Dim BustMound As Boolean
        Dim BustRadius As Boolean
    End Structure

    ''' <summary>
    ''' Body measurements. BraCupSize and UnderBust share their names with fields in Shell, but the
    ''' two records are separate storage.
    ''' </summary>
    Friend Structure Measures
        Dim Bicep As Double
        ''' <summary>
        ''' GetShellUnderbustMeasurement reads udtShell.BraCupSize, not this field, so a cup size
        ''' stored only here has no effect on it.
        ''' </summary>
        Dim BraCupSize As String
        Dim BustDepth As Double
        Dim BustPoint As Double
        Dim BWidth As Double
        Dim Cb As Double
        Dim Cf As Double
        ''' <summary>
        ''' DrawText prints this after "Chart: ". A Nothing value joins as empty text, which leaves
        ''' just the prefix.
        ''' </summary>
        Dim ChartName As String
        Dim ChartType As Integer
        ''' <summary>
        ''' GetShellUnderbustMeasurement subtracts a cup-based 3 to 20 from this value with no unit
        ''' change, so its result is in the same unit as ChestCir.
        ''' </summary>
        Dim ChestCir As Double
        Dim FWidth As Double
        Dim Height As Double
        Dim HipCir As Double
        Dim NeckCir As Double
        Dim SeatedFigure As Boolean
        Dim ShLth As Double
        Dim UnderBust As Double
        Dim WaistCir As Double
    End Structure

    ''' <summary>
    ''' Mirrors much of Shell field by field, but some names differ: ShellFinLength, ShellKneeWidth,
    ''' ShellSleeveLength and ShellPantHemCir stand against Shell's FinLength, KneeWidth,
    ''' SleeveLength and PantsHemCir. Shell fields such as BraCupSize, NeckSplit and UnderBust have
    ''' no counterpart here, so copying between the two records means mapping names one by one.
    ''' </summary>
    Friend Structure Defaults
        Dim FDarts As Integer
        Dim BackDarts As Integer
        Dim ArmDrop As Double
        Dim BChestLevel As Double
        Dim BChestWidth As Double
        Dim BCrotchExt As Double
        Dim BCrotchHeight As Double
        Dim BCrotchWidth As Double
        Dim BDartPosition As Double
        Dim BNeckDepth As Double
        Dim BNeckHeight As Double
        Dim BNeckWidth As Double
        Dim BShoulderDartLength As Double
        Dim BTorsoDartPosition As Double
        Dim BustApex As Double
        Dim CbDrop As Double
        Dim CbExtension As Double
        Dim CfDrop As Double
        Dim CfExtension As Double
        Dim ChestEase As Double
        Dim CollarWidth As Double
        Dim CrotchEase As Double
        Dim DartOverride As Double
        Dim FChestLevel As Double
        Dim FChestWidth As Double
        Dim FCrotchExt As Double
        Dim FCrotchHeight As Double
        Dim FCrotchWidth As Double
        Dim FDartPosition As Double
        Dim FitNotes As String
        Dim FNeckDepth As Double
        Dim FNeckHeight As Double
        Dim FNeckWidth As Double
        Dim GarmentType As Integer
        Dim HipDepth As Double
        Dim HipEase As Double
        Dim HipShape As Double
        Dim KneeDepth As Double
        Dim LBDartLength As Double
        Dim LFDartLength As Double
        Dim LowWaist As Double
        Dim NeckPoint As Double
        Dim NeckWidth As Double
        Dim NumBTorsoDarts As Integer
        Dim NumBWaistDarts As Integer
        Dim NumFTorsoDarts As Integer
        Dim NumFWaistDarts As Integer
        Dim PantCrotchCut As Integer
        Dim PantHemMove As Double
        Dim ShellFinLength As Integer
        Dim ShellKneeDepth As Double
        Dim ShellKneeWidth As Double
        Dim ShellPantHemCir As Double
        Dim ShellPantLength As Integer
        Dim ShellSleeveHemCir As Double
        Dim ShellSleeveLength As Double
        Dim ShldBust As Double
        Dim ShoulderHeight As Double
        Dim ShoulderLength As Double
        Dim ShoulderPoint As Double
        Dim SideArmPoint As Double
        Dim SideHipPoint As Double
        Dim SideWaistPoint As Double
        Dim SleeveWristLen As Double
        Dim SsDrop As Double
        Dim SSMove As Double
        Dim TummyAdj As Double
        Dim UBDartLength As Double
        Dim UFDartLength As Double
        Dim WaistEase As Double
        ''' <summary>
        ''' This is one of three separate WaistFit integers, alongside NewStyle.WaistFit and
        ''' Shell.WaistFit, and each is stored on its own.
        ''' </summary>
        Dim WaistFit As Integer
        Dim WildCut As Boolean
        Dim ZeroEase As Boolean
    End Structure

    Friend Structure Shell
        Dim FDarts As Integer
        Dim WaistFit As Integer
        Dim FNeckWidth As Double
        Dim FNeckHeight As Double
        Dim BNeckWidth As Double
        Dim BNeckHeight As Double
        Dim ArmDropSetting As Double
        Dim BChestLevel As Double
        Dim BChestWidth As Double
        Dim BCrotchExt As Double
        Dim BCrotchHeight As Double
        Dim BCrotchWidth As Double
        Dim BDartPosition As Double
        Dim BNeckDepth As Double
        Dim BNeckPoint As Double
        Dim BNeckSplit As Double
        ''' <summary>
        ''' GetShellUnderbustMeasurement matches this against "AA" through "Q". Any other value,
        ''' Nothing included, takes the AA drop of 3.
        ''' </summary>
        Dim BraCupSize As String
        Dim BShoulderPoint As Double
        Dim BTorsoDartPosition As Double
        Dim BustApex As Double
        Dim CbDrop As Double
        Dim CfDrop As Double
        Dim ChestEase As Double
        Dim CrotchEase As Double
        Dim DartOverride As Double
        Dim FChestLevel As Double
        Dim FChestWidth As Double
        Dim FCrotchExt As Double
        Dim FCrotchHeight As Double
        Dim FCrotchWidth As Double
        Dim FDartPosition As Double
        ''' <summary>
        ''' This is Integer like PantsFinLength below, while the neighbouring depths and lengths are
        ''' Double. A value such as 22.5 stored here becomes 22, because VB rounds half to even.
        ''' </summary>
        Dim FinLength As Integer
        Dim FNeckDepth As Double
        Dim FNeckPoint As Double
        Dim FNeckSplit As Double
        Dim FShoulderPoint As Double
        Dim HipDepth As Double
        Dim HipEase As Double
        Dim KneeDepth As Double
        Dim KneeWidth As Double
        Dim LBDartLength As Double
        Dim LFDartLength As Double
        Dim LowHipDepth As Double
        Dim LowWaist As Double
        Dim NeckPoint As Double
        Dim NeckSplit As Double
        Dim NeckWidth As Double
        Dim NumBTorsoDarts As Integer
        Dim NumBWaistDarts As Integer
        Dim NumFTorsoDarts As Integer
        Dim NumFWaistDarts As Integer
        Dim PantHemMove As Double
        Dim PantsFinLength As Integer
        Dim PantsHemCir As Double
        Dim ShldBust As Double
        Dim ShoulderHeight As Double
        Dim ShoulderLength As Double
        Dim ShoulderPoint As Double
        Dim SideArmPoint As Double
        Dim SideHipPoint As Double
        Dim SideWaistPoint As Double
        Dim SleeveHem As Double
        Dim SleeveLength As Double
        Dim SsDrop As Double
        ''' <summary>
        ''' This is spelled SsMove here and SSMove in Defaults and NewStyleSetting. VB ignores case,
        ''' so the compiler treats them as the same name.
        ''' </summary>
        Dim SsMove As Double
        Dim TummyAdj As Double
        Dim UBDartLength As Double
        Dim UFDartLength As Double
        Dim UnderBust As Double
        Dim WaistEase As Double
        Dim WildCut As Boolean
    End Structure

    ''' <summary>
    ''' Point2d is a value type, so passing it ByVal copies it. That is why DrawText can step dpP0.Y
    ''' down for each line without moving the caller's point.
    ''' </summary>
    Friend Structure Point2d
        Public X As Double
        Public Y As Double
    End Structure

    ''' <summary>
    ''' There is one instance of each record for the whole program, and Friend lets every module in
    ''' the assembly reach it. Numbers start at 0, Booleans at False and strings at Nothing until
    ''' they are loaded or set.
    ''' </summary>
    Friend udtGlobal As NewGlobalSetting
    Friend udtPrint As NewPrintSettings
    Friend udtSetting As NewStyleSetting
    Friend udtStyle As NewStyle
    Friend udtStyleText As NewStyleText
    Friend udtText As NewTextSetting
    Friend udtReminders As NewReminders
    Friend udtDisplay As NewDisplayRes
    Friend udtOptionalChart As NewOptionalChart
    Friend udtModules As NewInstalledModules
    Friend udtImagePath As NewImagePath
    Friend Calc As MeasCalculations
    Friend udtMeas As Measures
    Friend udtDefault As Defaults
    ''' <summary>
    ''' GetShellUnderbustMeasurement reads the cup size from this instance. As a module field it
    ''' keeps its value between calls, so an old cup size carries over until something overwrites
    ''' it.
    ''' </summary>
    Friend udtShell As Shell

End Module
