''' <summary>
''' Holds one project-wide record of pattern defaults: a single Friend variable of a structure whose
''' fields cover garment options, allowances, ease, neckline, shoulder, sleeve, dart, crotch and
''' finished-length settings. Defaults is a Structure, so assigning udtDefault to another variable
''' copies every field, and changes made through that copy do not reach the shared variable. Nothing
''' here assigns values, so until other code sets them numbers read as zero, Booleans as False and
''' strings as Nothing.
''' </summary>
Module modDefaultsStructures

    ''' <summary>
    ''' Declared Friend at module level, so this one instance can be read and changed in place from
    ''' anywhere in the project with udtDefault.Field = value; passing it ByVal hands over a copy.
    ''' </summary>
    Friend udtDefault As Defaults
    Friend Structure Defaults
        Friend GarmentType As Integer           'General GarmentSpecs a,l,0,d,0
        Friend InterfaceStyle As Integer
        Friend TopLengthName As String
        Friend SkirtLengthName As String
        Friend SheathLengthName As String
        Friend PantLengthName As String
        Friend SleeveLengthName As String
        Friend BackShoulderDartName As String
        ''' <summary>
        ''' The LenOption fields are Integer selectors kept apart from the LengthName strings above,
        ''' so a name and an option are set independently and the structure does nothing to keep
        ''' them in agreement.
        ''' </summary>
        Friend TopLenOption As Integer
        Friend SkirtLenOption As Integer
        Friend SheathLenOption As Integer
        Friend TopFinLength As Integer
        Friend PantsFinLength As Integer
        Friend SheathFinLength As Integer
        Friend FinLength As Integer
        Friend SeamAll As Double                 'Board GarmentSpecs a,d,0,0,0
        Friend FacingWidth As Double
        Friend HemWidth As Double
        Friend ChestEase As Double              'Fitting variables
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double
        ''' <summary>
        ''' ZeroEase is the only Boolean in the fitting group and starts False in a fresh value; the
        ''' structure does not tie it to the ease amounts beside it.
        ''' </summary>
        Friend ZeroEase As Boolean
        Friend FNeckHeight As Double             'CollarVariables
        Friend FNeckWidth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double             ' BackNeckFlag
        Friend NeckWidth As Double
        Friend NeckPoint As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend NeckSplit As Double
        Friend FNeckSplit As Double
        Friend BNeckSplit As Double
        Friend CollarWidth As Double            'CollarVariables
        Friend ArmDrop As Double                'FrontArmholeVariables
        Friend TummyAdj As Double
        Friend ShoulderHeight As Double         'TopVariables
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double
        Friend SleeveCuffWidth As Double        'SleeveVariables
        Friend SleeveCuffLength As Double
        Friend SleeveCapHeight As Double
        Friend SleeveElbowDepth As Double
        Friend SleeveElbowCir As Double
        ''' <summary>
        ''' SleeveFlare, HemFlare, FlareDepth, PantsFlare and PantFlare are all Integer, so flare
        ''' amounts hold whole numbers while the neighbouring measurements are Doubles.
        ''' </summary>
        Friend SleeveFlare As Integer
        Friend SleeveHemWidth As Double
        Friend SleeveGathers As Double
        Friend SleeveUnderarmLength As Double
        Friend SleeveLengthOption As Integer
        Friend SleeveHemCir As Double
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend BChestLevel As Double            'TopVariables
        Friend BChestWidth As Double
        Friend HemFlare As Integer
        Friend FlareDepth As Integer
        Friend WaistbandWidth As Double
        Friend WaistFit As Integer
        Friend PantsFlare As Integer
        Friend PktOpen As Double
        Friend PktDepth As Double
        Friend BagDepth As Double
        Friend UFDartLength As Double           'TopFrontWaistDartLength
        Friend UBDartLength As Double           'TopBackWaistDartLength
        Friend LFDartLength As Double           'FrontLowerDartLength
        Friend LBDartLength As Double           'BackLowerDartLength
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend BTorsoDartPosition As Double
        Friend DartOverride As Double
        Friend DartWidth As Double
        Friend BShoulderDartLength As Double
        Friend ShldBust As Double
        Friend BustApex As Double
        Friend BDarts As Integer
        Friend NumFTorsoDarts As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend SideArmPoint As Double
        Friend SideWaistPoint As Double
        Friend SideHipPoint As Double
        Friend NeckPieceType As Integer
        Friend PieceType As Integer
        Friend PantPieceType As Integer
        Friend SSMove As Double
        Friend PantHemMove As Double
        Friend SsDrop As Double
        Friend CfDrop As Double
        Friend CbDrop As Double
        Friend FCrotchExt As Double
        Friend BCrotchExt As Double
        ''' <summary>
        ''' CrotchExt is a third, separate field beside FCrotchExt and BCrotchExt; nothing in the
        ''' structure keeps it equal to either.
        ''' </summary>
        Friend CrotchExt As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double
        Friend LowWaist As Double
        Friend HipDepth As Double
        Friend PantHemCir As Integer
        Friend PantKneeDepth As Double
        Friend PantKneeWidth As Double
        Friend KneeDepth As Double
        Friend KneeWidth As Double
        Friend PantFlare As Integer
        Friend WildCut As Boolean
        Friend HipShape As Double
        Friend PantLengthOption As Integer
        Friend PantCrotchCut As Integer
        Friend CfExtension As Double
        Friend CbExtension As Double
        ''' <summary>
        ''' TopWaistLen through SkirtFloorLen are Integer, so each named length is a whole number;
        ''' converting a Double into one, with CInt or implicitly, rounds halves to the even
        ''' neighbour, so 24.5 becomes 24 and 25.5 becomes 26.
        ''' </summary>
        Friend TopWaistLen As Integer                'LengthsTopByName
        Friend TopHighHipLen As Integer
        Friend TopHipLen As Integer
        Friend TopMidThighLen As Integer
        Friend TopKneeLen As Integer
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
        ''' Sleeve lengths and hems are Doubles in Len/Hem pairs for each named length, so
        ''' fractional values are kept as given.
        ''' </summary>
        Friend SleeveShortLen As Double                 'LengthsSleeveByName
        Friend SleeveShortHem As Double
        Friend SleeveElbowLen As Double
        Friend SleeveElbowHem As Double
        Friend SleeveThreeQtrLen As Double
        Friend SleeveThreeQtrHem As Double
        Friend SleeveWristLen As Double
        Friend SleeveWristHem As Double
        ''' <summary>
        ''' Each pant length is an Integer while its paired hem is a Double, so a pant length loses
        ''' any fraction that a sleeve length would keep.
        ''' </summary>
        Friend PantAnkleLen As Integer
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
        ''' Notes and FitNotes are free text and, like the name strings above, are Nothing until
        ''' assigned.
        ''' </summary>
        Friend Notes As String
        Friend FitNotes As String
    End Structure
End Module
