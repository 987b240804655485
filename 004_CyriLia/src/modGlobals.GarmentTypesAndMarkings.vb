Option Strict Off
Option Explicit On
Imports System.Drawing

Partial Module modGlobals

    ''' <summary>
    ''' Garment types as giGarmentType holds them: the design screens' toolbar tags 1 to 8, the
    ''' accessories 9, the historic collections 14 and the collections catalogue after them.
    ''' </summary>
    Friend Enum Garment
        eVoid = 0
        eSlopers = 1
        eBlouses = 2
        eDresses = 3
        eJackets = 4
        eJumpsuits = 5
        ePants = 6
        eSheaths = 7
        eSkirts = 8
        eAccessory = 9
        eHistoric = 14
        eCollection = 15
        Empire = 16
    End Enum

    ' Garment types saved with the design defaults (udtDefault.GarmentType: slopers are 1).
    Friend Const CAMEO_BLOUSE As Integer = Garment.eBlouses
    Friend Const CAMEO_DRESS As Integer = Garment.eDresses
    Friend Const CAMEO_JACKET As Integer = Garment.eJackets
    Friend Const CAMEO_JUMPSUIT As Integer = Garment.eJumpsuits
    Friend Const CAMEO_PANT As Integer = Garment.ePants
    Friend Const CAMEO_SHEATH As Integer = Garment.eSheaths
    Friend Const CAMEO_SKIRT As Integer = Garment.eSkirts

    ' Marking colours: colMarking is set from the settings in LoadSettings.
    Friend colMarking As System.Drawing.Color = System.Drawing.Color.Black
    Friend colPleats As Color = Color.Blue
    Friend colHemlineSeam As Color = Color.DarkGray
    Friend colBiasGrainline As Color = Color.Red
    Friend colMirror As Color = Color.Purple

    ' Layers ChangeCameoLayers moves a saved pattern's objects to.
    Friend Const gpPattern As Integer = 1
    Friend Const gpBoundary As Integer = 2
    Friend Const gpInternal As Integer = 3
    Friend Const gpSymbol As Integer = 4
    Friend Const gpNotch As Integer = 5
    Friend Const gpDartLeg As Integer = 6
    Friend Const gpGrainline As Integer = 7
    Friend Const gpSewLine As Integer = 8
    Friend Const gpText As Integer = 9

    Friend gbIsCameoFabricsVersion As Boolean = False

    ' Font sizes for text on the third and fourth page components (giComponentFlag 3 and 4).
    Friend mdThirdPageFontSize As Double = 8
    Friend mdFourthPageFontSize As Double = 8

End Module
