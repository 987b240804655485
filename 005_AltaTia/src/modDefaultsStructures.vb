''' <summary>
''' Holds the program's pattern settings as two shared records: one value of Defaults in udtDefault
''' and one value of Shell in udtShell. Both are module fields, so every part of the assembly reads
''' and writes the same single copy of each. Nothing here assigns values, so until other code fills
''' them, every numeric field is 0, every Boolean is False and every String is Nothing. The two
''' structures share many field names, such as the ease, neck, dart and crotch fields, but they are
''' separate storage. Writing one never changes the other.
''' </summary>
Module modDefaultsStructures

    ''' <summary>
    ''' No initializer is needed, because a Structure variable always exists; its fields simply
    ''' start at their type defaults.
    ''' </summary>
    Friend udtDefault As Defaults
    ''' <summary>
    ''' For a structure with no constructor, New Shell produces the same all-default value as
    ''' leaving the initializer off. Assigning New Shell again later resets every field at once.
    ''' </summary>
    Friend udtShell As Shell = New Shell

    ''' <summary>
    ''' This is a value type, so copying udtShell into a local variable copies every field. Changes
    ''' made to that local copy do not reach udtShell unless the copy is assigned back.
    ''' </summary>
    Friend Structure Shell
        Friend ShoulderLength As Double
        Friend ShoulderHeight As Double
        Friend ShoulderPoint As Double
        Friend SleeveLength As Double
        Friend SleeveHem As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double
        Friend CrotchWidth As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend NeckPoint As Double
        Friend ArmDropSetting As Double
        Friend ArmDrop As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        ''' <summary>
        ''' The dart counts are whole numbers that start at 0 until something assigns them.
        ''' </summary>
        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend FTorsoDartPosition As Double
        Friend BTorsoDartPosition As Double
        ''' <summary>
        ''' FinLength holds whole numbers only, while most neighbouring measurements are Double.
        ''' When a Double is converted into it, VB rounds half values to even: 22.5 becomes 22 and
        ''' 23.5 becomes 24.
        ''' </summary>
        Friend FinLength As Integer
        Friend LowWaist As Double
        Friend HipDepth As Double
        Friend KneeDepth As Double
        Friend KneeWidth As Double
        Friend PantsFinLength As Integer
        Friend PantsHemCir As Double
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        ''' <summary>
        ''' WildCut starts as False.
        ''' </summary>
        Friend WildCut As Boolean
        Friend LowHipDepth As Double
        Friend FCrotchHeight As Double
        Friend BCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchWidth As Double
        Friend SsMove As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend SsDrop As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend SideArmPoint As Double
        Friend SleeveCapHeight As Double
        Friend StretchType As Integer
        Friend StretchReduction As Double
        ''' <summary>
        ''' ZeroEase is stored independently. Nothing in this structure ties it to ChestEase,
        ''' WaistEase, HipEase or CrotchEase, so those fields keep whatever values they were given.
        ''' </summary>
        Friend ZeroEase As Boolean
        Friend BNeckSplit As Double
        Friend BShoulderPoint As Double
        ''' <summary>
        ''' BraCupSize is the only String in Shell. It starts as Nothing, so calling a string method
        ''' on it before it is assigned raises a NullReferenceException.
        ''' </summary>
        Friend BraCupSize As String
        Friend BustApex As Double
        Friend DartOverride As Double
        Friend FNeckSplit As Double
        Friend FShoulderPoint As Double
        Friend NeckSplit As Double
        Friend PantHemMove As Double
        Friend ShldBust As Double
        Friend SideHipPoint As Double
        Friend SideWaistPoint As Double
        Friend TummyAdj As Double
        Friend UnderBust As Double
    End Structure

    ''' <summary>
    ''' Defaults has more fields than Shell, adding seam, facing, hem, pocket, waistband, length
    ''' preset and option fields. It is also a value type, so the copy-on-assign rule for Shell
    ''' applies here too.
    ''' </summary>
    Friend Structure Defaults
        Friend GarmentType As Integer

        'Option
        Friend InterfaceStyle As Integer

        'Length description
        Friend SkirtLengthName As String
        ''' <summary>
        ''' Like every String field in this structure, the length names start as Nothing rather than
        ''' holding text.
        ''' </summary>
        Friend SheathLengthName As String
        Friend PantLengthName As String
        Friend SleeveLengthName As String
        Friend TopLengthName As String
        ''' <summary>
        ''' The option integers start at 0, so whatever choice 0 stands for is in effect until
        ''' something assigns them.
        ''' </summary>
        Friend SkirtLenOption As Integer
        Friend SheathLenOption As Integer

        ''' <summary>
        ''' PantsFinLength and the other finished lengths are whole numbers. Fractional values lose
        ''' their fraction on conversion, following the half-to-even rounding rule.
        ''' </summary>
        Friend PantsFinLength As Integer
        Friend PantFlare As Integer
        Friend SheathFinLength As Integer
        Friend TopFinLength As Integer
        Friend ShellFinLength As Integer

        Friend ShellPantLength As Integer
        Friend ShellPantHemCir As Double
        Friend ShellSleeveLength As Double
        Friend ShellSleeveHemCir As Double
        Friend ShellKneeDepth As Double
        Friend ShellKneeWidth As Double
        Friend SeamAll As Double
        Friend FacingWidth As Double
        Friend HemWidth As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double
        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend NeckPoint As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend CollarWidth As Double
        Friend ArmDrop As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend ShoulderHeight As Double
        Friend FlareDepth As Integer
        Friend FinLength As Integer
        Friend SktFinLength As Integer
        Friend SleeveCuffWidth As Double
        Friend SleeveCuffLength As Double
        Friend SleeveCapHeight As Double
        Friend SleeveElbowDepth As Double
        Friend SleeveElbowCir As Double
        ''' <summary>
        ''' SleeveFlare is an Integer, while the sleeve cuff, hem and elbow measurements around it
        ''' are Double.
        ''' </summary>
        Friend SleeveFlare As Integer
        Friend SleeveHemWidth As Double
        Friend SleeveGathers As Double
        Friend SleeveUnderarmLength As Double
        Friend SleeveHemCir As Double
        Friend SleeveLengthOption As Integer
        Friend SleeveLength As Double
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        Friend HemFlare As Integer
        Friend PantHemCir As Double

        Friend WaistbandWidth As Double
        Friend PktOpen As Double
        Friend PktDepth As Double
        Friend BagDepth As Double

        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend BTorsoDartPosition As Double
        Friend FTorsoDartPosition As Double

        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer


        Friend SideArmPoint As Double

        'Pattern options (radio button indicates corresponding piece)
        Friend NeckPieceType As Integer
        ''' <summary>
        ''' These three piece selectors are plain integers. Nothing here limits their range.
        ''' </summary>
        Friend PieceType As Integer
        Friend PantPieceType As Integer

        'PantLegs
        Friend SSMove As Double
        Friend SsDrop As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        ''' <summary>
        ''' CrotchExt sits beside FCrotchExt and BCrotchExt as a third independent field. None of
        ''' the three is computed from the others in this module.
        ''' </summary>
        Friend CrotchExt As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double

        Friend LowWaist As Double
        Friend HipDepth As Double
        Friend KneeDepth As Double
        Friend KneeWidth As Double

        Friend WildCut As Boolean
        Friend HipShape As Double

        Friend PantLengthOption As Integer
        Friend PantCrotchCut As Integer
        'Length description
        Friend CfExtension As Double
        Friend CbExtension As Double
        ''' <summary>
        ''' The sheath, skirt, pant and top preset lengths are Integer, so each preset stores whole
        ''' units only.
        ''' </summary>
        Friend SheathShortLen As Integer
        Friend SheathMiniLen As Integer
        Friend SheathKneeLen As Integer
        Friend SheathMidiLen As Integer
        Friend SheathMaxiLen As Integer
        Friend SheathFloorLen As Integer
        Friend SkirtMiniLen As Integer
        Friend SkirtKneeLen As Integer
        Friend SkirtMidiLen As Integer
        Friend SkirtMaxiLen As Integer
        Friend SkirtFloorLen As Integer
        ''' <summary>
        ''' The sleeve preset lengths and hems are Double and keep fractions. This differs from the
        ''' Integer skirt, sheath and pant preset lengths.
        ''' </summary>
        Friend SleeveShortLen As Double
        Friend SleeveShortHem As Double
        Friend SleeveElbowLen As Double
        Friend SleeveElbowHem As Double
        Friend SleeveThreeQtrLen As Double
        Friend SleeveThreeQtrHem As Double
        Friend SleeveWristLen As Double
        Friend SleeveWristHem As Double
        Friend PantAnkleLen As Integer
        ''' <summary>
        ''' Each pant preset pairs an Integer length with a Double hem, for example PantAnkleLen
        ''' with PantAnkleHem.
        ''' </summary>
        Friend PantAnkleHem As Double
        Friend PantBermudaLen As Integer
        Friend PantBermudaHem As Double
        Friend PantCapriLen As Integer
        Friend PantCapriHem As Double
        Friend PantKneeLen As Integer
        Friend PantKneeHem As Double
        Friend PantShortsLen As Integer
        Friend PantShortsHem As Double
        ''' <summary>
        ''' PantLength is a Double, while ShellPantLength and PantsFinLength are Integer. A value
        ''' moved between them loses any fraction.
        ''' </summary>
        Friend PantLength As Double
        ''' <summary>
        ''' Notes and FitNotes start as Nothing.
        ''' </summary>
        Friend Notes As String
        Friend FitNotes As String
        ''' <summary>
        ''' With the default value of 0, the first listed case applies until WaistFit is set.
        ''' </summary>
        Friend WaistFit As Integer ' 0: front, 1: side, 2: back
        Friend ZeroEase As Boolean
        Friend StretchType As Integer
        Friend StretchReduction As Double
        ''' <summary>
        ''' BDarts is an Integer kept separately from the NumBTorsoDarts and NumBWaistDarts counts.
        ''' </summary>
        Friend BDarts As Integer
        Friend BShoulderDartLength As Double
        Friend BShoulderPoint As Double
        ''' <summary>
        ''' BackShoulderDartName starts as Nothing, like the other String fields.
        ''' </summary>
        Friend BackShoulderDartName As String
        Friend BustApex As Double
        Friend DartOverride As Double
        Friend FShoulderPoint As Double
        Friend NeckSplit As Double
        Friend PantHemMove As Double
        Friend PantKneeDepth As Double
        Friend PantKneeWidth As Double
        Friend ShldBust As Double
        Friend SideHipPoint As Double
        Friend SideWaistPoint As Double
        Friend TopHighHipLen As Integer
        Friend TopHipLen As Integer
        Friend TopKneeLen As Integer
        Friend TopLenOption As Integer
        Friend TopMidThighLen As Integer
        Friend TopWaistLen As Integer
        ''' <summary>
        ''' TummyAdj, like every Double here, starts at 0.
        ''' </summary>
        Friend TummyAdj As Double
    End Structure

End Module
