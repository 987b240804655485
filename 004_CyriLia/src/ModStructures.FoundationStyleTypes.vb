Option Strict Off
Option Explicit On

Partial Module modStructures

    ' Foundation fields only this program uses (bras, bodices), beside the ones the family shares.
    Partial Friend Structure NewStyle
        Dim BodiceStyle As Integer
        Dim BraCupSeam As Integer
        Dim BraLowerBand As Integer
        Dim BraNumCupSeams As Integer
        Dim BraUpperCupStyle As Integer
    End Structure

    Partial Friend Structure NewStyleText
        Dim BraCupSeam As String
        Dim BraLowerBand As String
        Dim BraNumCupSeams As String
        Dim BraUpperCupStyle As String
    End Structure

    ' Neckline codes as the option buttons' Tags hold them and FNeckBtns/BNeckBtns index them:
    ' front Boat 6, Sweetheart 8, Square 9; back Scoop 2, Straight Vee 3; Asymmetrical 13 as
    ' modNecklineNavigation sets it.
    Friend Enum udtNecklineType
        Scoop = 2
        Vee = 3
        Boat = 6
        Sweetheart = 8
        Square = 9
        Asymmetrical = 13
    End Enum

    ' Dart types by letter: the lateral neck dart A is dart type 0 (modDartsNavigation), the
    ' others follow in letter order.
    Friend Enum udtDartsFType
        Darts_A_Shoulder_Neck_Front = 0
        Darts_B_Side_Bust = 1
        Darts_G_Cross_Bodice_Front = 6
    End Enum

    Friend Enum udtDartsBType
        Darts_A_Shoulder_Neck_Back = 0
        Darts_B_Side_Bust = 1
    End Enum

    ' Leotard leg cuts as optLeotardLegStyle1..5 tag them; HIGHCUTSR is the "Hip Cut" reset.
    Friend Enum udtLeotardLegStyleType
        HIGHCUTSR = 1
    End Enum

    ' The enable state modNecklineNavigation's EnableFront/BackNecklines routines hold for the
    ' neckline buttons.
    Friend Structure udtFrontNeckEnable
        Dim Enabled As Boolean
    End Structure

    Friend Structure udtBackNeckEnable
        Dim Enabled As Boolean
    End Structure

End Module
