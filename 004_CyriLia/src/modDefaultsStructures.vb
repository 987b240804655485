Module modDefaultsStructures

    ''' <summary>
    ''' Shell draft values. A Structure is a value type, so assigning it to another variable copies
    ''' every field, and changes to the copy do not reach udtShell.
    ''' </summary>
    Friend Structure Shell
        Dim ChestEase As Double
        Dim WaistEase As Double
        Dim HipEase As Double
        Dim CrotchEase As Double
        Dim FNeckDepth As Double
        Dim BNeckDepth As Double
        Dim NeckWidth As Double
        Dim FNeckPoint As Double
        Dim BNeckPoint As Double
        Dim NeckPoint As Double

        Dim NeckSplit As Double
        Dim FNeckSplit As Double
        Dim BNeckSplit As Double

        Dim SideArmPoint As Double
        Dim SideWaistPoint As Double
        Dim SideHipPoint As Double

        Dim ArmDrop As Double       ' due the value change, total sidearm center back length
        Dim ArmDropSetting As Double  ' new variable to track ArmDrop setting

        Dim TummyAdj As Double
        Dim ShoulderHeight As Double
        Dim ShoulderLength As Double
        Dim ShoulderPoint As Double
        Dim FShoulderPoint As Double
        Dim BShoulderPoint As Double
        Dim SleeveLength As Double
        Dim SleeveHem As Double     ' total sleevehem 1/4 circumference
        Dim SleeveCapHeight As Double ' the amount above sideseam at underarm

        ' of design sleevecap (now is used to modularize sleevehemwidth variable)
        Dim UFDartLength As Double                         ' top front dart length
        Dim UBDartLength As Double                         ' top back dart length
        Dim LFDartLength As Double                         ' lower front dart length
        Dim LBDartLength As Double                         ' lower bacl dart length
        Dim BShoulderDartLength As Double                  ' center back shoulder dart length
        Dim DartOverride As Double                         ' lower back dart length
        Dim ShldBust As Double                             ' middart location with respect to shoulder on front top darts
        Dim BustApex As Double                             ' vertical location of Bustapex where upper front dart and side ends
        Dim BTorsoDartPosition As Double                       ' lower horizontal location of rear lower dart at the center back (adjacent to center back kick pleat)
        Dim FDartPosition As Double
        Dim BDartPosition As Double
        ''' <summary>
        ''' Dart counts are whole numbers, unlike the dart lengths and positions above, which are
        ''' Double.
        ''' </summary>
        Dim NumFTorsoDarts As Integer
        Dim NumBTorsoDarts As Integer
        Dim NumFWaistDarts As Integer
        Dim NumBWaistDarts As Integer
        Dim UpperBackDart As Integer           '        1-back waist darts  2-upper only
        Dim SsMove As Double     ' shoulder seam extension
        Dim CfDrop As Double      'required for adjusting pants to the desired CF/CB/SS drops
        Dim CbDrop As Double
        Dim SsDrop As Double
        Dim FCrotchExt As Double                               ' front crotch extension at the center back
        Dim BCrotchExt As Double                               ' back crotch extension at the center back
        Dim LowWaist As Double
        Dim HipDepth As Double
        Dim LowHipDepth As Double           ' controls the natural drop to the hip depth
        Dim WildCut As Boolean
        Dim SquareCut As Boolean            ' controls if the right hip bag apex is out from the sideseam
        Dim KneeDepth As Double
        Dim KneeWidth As Double
        ' shell pants variables
        Dim PantsFinLength As Integer
        Dim PantsHemCir As Double                  'shell pants have three pants hem styles;
        'extended dart crotch, tapered and tapered with knee
        Dim PantHemMove As Double    ' adjusts pant leg from rear crotch to center back
        Dim FCrotchHeight As Double                             ' front crotch board height at the center front
        Dim BCrotchHeight As Double
        Dim FCrotchWidth As Double
        Dim BCrotchWidth As Double
        Dim FChestLevel As Double
        Dim FChestWidth As Double
        Dim BChestLevel As Double
        Dim BChestWidth As Double
        ''' <summary>
        ''' FinLength is Integer, so a fractional length assigned here is rounded to a whole number,
        ''' with halves going to even.
        ''' </summary>
        Dim FinLength As Integer
        ''' <summary>
        ''' BraCupSize is the only String in this record and is Nothing until assigned.
        ''' </summary>
        Dim BraCupSize As String
        Dim UnderBust As Double                    ' cup size drop point
    End Structure

    ''' <summary>
    ''' Factory default record held in udtDefault and filled by LoadFactoryDesignDefaultSettings.
    ''' Every field is zero, False or Nothing until then. Because this is a value type, a copy taken
    ''' before the loader runs keeps those empty values.
    ''' </summary>
    Friend Structure Defaults                      ' union of fundamental setup structures
        Dim GarmentType As Integer
        Dim InterfaceStyle As Integer
        Dim TopLengthName As String
        ''' <summary>
        ''' The loader sets SkirtLengthName only when SkirtLenOption was zero, so this can stay
        ''' Nothing next to a nonzero option.
        ''' </summary>
        Dim SkirtLengthName As String
        Dim SheathLengthName As String
        Dim PantLengthName As String
        Dim SleeveLengthName As String
        Dim BackShoulderDartName As String
        Dim TopLenOption As Integer     ' empire stop then Design.  
        Dim SkirtLenOption As Integer   ' changes back to skirt,sheath and Pant after Designer
        ''' <summary>
        ''' The loader writes 1 for short and 3 for knee here, while SkirtLenOption uses 2 for knee.
        ''' The two fields do not share codes.
        ''' </summary>
        Dim SheathLenOption As Integer

        Dim TopFinLength As Integer
        Dim PantsFinLength As Integer
        Dim SheathFinLength As Integer
        Dim FinLength As Integer           ' deleting this uses both skirt, top or pants finlength public consts instead
        ' shell style control flags
        Dim ShellFinLength As Integer
        Dim ShellPantLength As Integer
        ''' <summary>
        ''' ShellPantHemCir is Double while PantHemCir further down is Integer, so moving a value
        ''' from this field to that one rounds it.
        ''' </summary>
        Dim ShellPantHemCir As Double
        Dim ShellSleeveLength As Double
        Dim ShellSleeveHemCir As Double
        Dim ShellKneeDepth As Double
        Dim ShellKneeWidth As Double

        ' shell settings
        Dim SeamAll As Double
        Dim FacingWidth As Double
        Dim HemWidth As Double
        ' shell
        Dim ChestEase As Double
        Dim WaistEase As Double
        Dim HipEase As Double
        Dim CrotchEase As Double
        ' improve the drape fit (small bust darts) and adds flexibilty at the SS
        Dim ZeroEase As Boolean         ' true will remove all garment ease ; false at initialization
        ' Neckline ' word neck is reserved
        Dim FNeckHeight As Double             ' the amount above sideseam at underarm
        Dim FNeckWidth As Double
        Dim BNeckHeight As Double
        Dim BNeckWidth As Double
        Dim FNeckDepth As Double
        Dim BNeckDepth As Double
        Dim NeckWidth As Double
        Dim NeckPoint As Double
        Dim FNeckPoint As Double
        Dim BNeckPoint As Double

        Dim NeckSplit As Double
        Dim FNeckSplit As Double
        Dim BNeckSplit As Double       'manual neck splits  -4/6/2007

        ' bodice
        Dim CollarWidth As Double
        Dim ArmDrop As Double                   ' due the value change, total sidearm center back length
        ' tests for the correct armdrop value
        Dim TummyAdj As Double

        Dim ShoulderHeight As Double
        Dim ShoulderLength As Double
        Dim ShoulderPoint As Double
        Dim FShoulderPoint As Double
        Dim BShoulderPoint As Double

        ' sleeves
        Dim SleeveCuffWidth As Double
        Dim SleeveCuffLength As Double
        Dim SleeveCapHeight As Double                 ' the amount above sideseam at underarm
        ' of design sleevecap used to modularize sleevehemwidth variable.

        Dim SleeveElbowDepth As Double
        Dim SleeveElbowCir As Double
        ''' <summary>
        ''' SleeveFlare is Integer, as are the pant flare fields, so fractional flares cannot be
        ''' stored in them.
        ''' </summary>
        Dim SleeveFlare As Integer

        Dim SleeveHemWidth As Double

        Dim SleeveGathers As Double

        Dim SleeveUnderarmLength As Double
        ''' <summary>
        ''' The loader sets 4 here, the same code it gives the style sleeve option.
        ''' </summary>
        Dim SleeveLengthOption As Integer
        Dim SleeveHemCir As Double

        'bra topper
        Dim FChestLevel As Double
        Dim FChestWidth As Double
        Dim BChestLevel As Double
        Dim BChestWidth As Double

        'pants
        Dim HemFlare As Integer
        Dim FlareDepth As Integer
        Dim WaistbandWidth As Double
        Dim WaistFit As Integer
        Dim PantsFlare As Integer
        'CHANGES:      I.POCKETS, J.POCKETS, M.POCKETS, Inseam pocket elimianted, added weight pockets

        ' pant shell Mid 50's variables Dart crotch

        ' lower section end

        ' pant styles
        Dim PktOpen As Double      ' ZERO OR ONE, HORIZONTAL OR VERTICAL GIVEN GARMENT DIRECTION FABRIC
        ''' <summary>
        ''' PktDepth is HipDepth - 1. BagDepth receives a whole number from the loader even though
        ''' both fields are Double.
        ''' </summary>
        Dim PktDepth As Double
        Dim BagDepth As Double
        ' end

        ' shell dart lengths and end points versus length graduation and looking for a pattern
        ' company brand fit for deselection on screen
        Dim UFDartLength As Double                         ' top front dart length
        Dim UBDartLength As Double                         ' top back dart length
        Dim LFDartLength As Double                         ' lower front dart length
        Dim LBDartLength As Double                         ' lower back dart length
        Dim FDartPosition As Double
        Dim BDartPosition As Double
        Dim BTorsoDartPosition As Double
        Dim DartOverride As Double
        Dim DartWidth As Double
        Dim BShoulderDartLength As Double                  ' n a/xis shoulder dart
        Dim ShldBust As Double                             ' middart location with respect to shoulder on front top darts
        Dim BustApex As Double                             ' vertical location of Bustapex where upper front dart and side ends
        ' end dart end points vs lengths
        ' dart ends at the side toward upper or lower front dart past the center front and control their lengths
        ' generalizes bust dart flair  end

        Dim BDarts As Integer
        Dim NumFTorsoDarts As Integer
        Dim NumBTorsoDarts As Integer
        Dim NumFWaistDarts As Integer
        Dim NumBWaistDarts As Integer

        Dim SideArmPoint As Double
        Dim SideWaistPoint As Double
        Dim SideHipPoint As Double

        Dim NeckPieceType As Integer 'controls showing the front and/or back neck piece
        Dim PieceType As Integer
        Dim PantPieceType As Integer
        Dim SSMove As Double     ' shoulder seam extension
        Dim PantHemMove As Double    ' adjusts pant leg from rear crotch to center back
        Dim SsDrop As Double      'required for adjusting pants to the desired CF/CB/SS drops
        Dim CfDrop As Double
        Dim CbDrop As Double
        Dim FCrotchExt As Double                               ' front crotch extension at the center back
        Dim BCrotchExt As Double                               ' back crotch extension at the center back
        Dim CrotchExt As Double

        Dim FCrotchHeight As Double                             ' front crotch board height at the center front
        Dim FCrotchWidth As Double                             ' front crotch board height at the center front
        Dim BCrotchHeight As Double
        Dim BCrotchWidth As Double


        ' 22 Shell variables
        Dim LowWaist As Double
        Dim HipDepth As Double
        Dim PantHemCir As Integer
        ''' <summary>
        ''' Declared Double, but the loader stores a value already rounded by CInt.
        ''' </summary>
        Dim PantKneeDepth As Double           ' now draft width
        Dim PantKneeWidth As Double           ' now mid knee width that varies wrt ankle and hemwidth
        Dim KneeDepth As Double
        Dim KneeWidth As Double
        Dim PantFlare As Integer
        Dim WildCut As Boolean
        Dim HipShape As Double                     ' a booolean 0,1 that controls reducing pant slider by 2*pi';  
        ''' <summary>
        ''' The loader sets 5.
        ''' </summary>
        Dim PantLengthOption As Integer
        ''' <summary>
        ''' The loader sets 1.
        ''' </summary>
        Dim PantCrotchCut As Integer

        Dim CfExtension As Double
        Dim CbExtension As Double

        ' styles diagrams lengths
        Dim TopWaistLen As Integer
        Dim TopHighHipLen As Integer
        Dim TopHipLen As Integer
        Dim TopMidThighLen As Integer
        Dim TopKneeLen As Integer

        ''' <summary>
        ''' These receive rounded values from LoadSheathFactoryDefaultSettings. SheathShortLen has
        ''' no skirt counterpart.
        ''' </summary>
        Dim SheathShortLen As Integer
        Dim SheathMiniLen As Integer
        Dim SheathKneeLen As Integer
        Dim SheathMidiLen As Integer
        Dim SheathMaxiLen As Integer
        Dim SheathFloorLen As Integer

        Dim SkirtMiniLen As Integer
        Dim SkirtKneeLen As Integer
        Dim SkirtMidiLen As Integer
        Dim SkirtMaxiLen As Integer
        Dim SkirtFloorLen As Integer

        ' Sleeve Design Lengths
        Dim SleeveShortLen As Double
        Dim SleeveShortHem As Double
        Dim SleeveElbowLen As Double
        Dim SleeveElbowHem As Double
        Dim SleeveThreeQtrLen As Double
        Dim SleeveThreeQtrHem As Double
        Dim SleeveWristLen As Double
        Dim SleeveWristHem As Double
        'pants derivative design measures default lengths
        Dim PantAnkleLen As Integer
        Dim PantAnkleHem As Double
        Dim PantBermudaLen As Integer  ' error  mid thigh length
        Dim PantBermudaHem As Double
        Dim PantCapriLen As Integer
        Dim PantCapriHem As Double         ' change to cap
        Dim PantKneeLen As Integer
        Dim PantKneeHem As Double
        Dim PantShortsLen As Integer       ' change to short shorts 2
        Dim PantShortsHem As Double
        ' Girdle
        Dim Notes As String             ' user note
        Dim FitNotes As String
    End Structure

    ''' <summary>
    ''' A single shared record for the whole assembly, so every caller reads and writes this same
    ''' instance.
    ''' </summary>
    Friend udtDefault As Defaults
    ''' <summary>
    ''' Shared Shell record, visible across the assembly.
    ''' </summary>
    Friend udtShell As Shell
End Module
