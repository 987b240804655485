Option Strict Off
Option Explicit On

Partial Module modLayerConstants

    ' Other names the drafts give the piece layers. Each is drawn in the colour of the layer it
    ' names (LFRONTSEAM with colLFront, piUFront with colUFront ...).
    Friend Const LFRONTSEAM As Int32 = lyLFront
    Friend Const LBACKSEAM As Int32 = lyLBack
    Friend Const LSFRONTSEAM As Int32 = lyLSFront
    Friend Const LSBACKSEAM As Int32 = lyLSBack
    Friend Const lFrntSeamL As Int32 = lyLFront
    Friend Const lBackSeamL As Int32 = lyLBack
    Friend Const lSdFrntSL As Int32 = lyLSFront
    Friend Const lSdBackSL As Int32 = lyLSBack
    Friend Const piUFront As Int32 = lyUFront
    Friend Const piUBack As Int32 = lyUBack
    Friend Const piUSFront As Int32 = lyUSFront
    Friend Const piUSBack As Int32 = lyUSBack
    Friend Const piUCBack As Int32 = lyUCBack
    Friend Const piYFront As Int32 = lyYFront
    Friend Const piYBack As Int32 = lyYBack
    Friend Const piYSFront As Int32 = lyYSFront
    Friend Const piYSBack As Int32 = lyYSBack
    Friend Const glBCKFRT As Int32 = lyLFront
    Friend Const glBCKBMD As Int32 = lyLBack
    Friend Const glBACKPANEL As Int32 = lyLSFront
    Friend Const glBCKPANEL As Int32 = lyLSBack
    Friend Const glBackYardageHem As Int32 = lyYBack
    Friend Const glSkirtSideBMD As Int32 = lyLCFront
    ' Jumpsuit pants move from the lower to the upper piece layers (108 to 100, 112 to 104).
    Friend Const glPNTFRT As Int32 = lyUFront
    Friend Const glPNTBMD As Int32 = lyUBack

    ' The tool-box layers the ruffle, cuff and collar-placket pieces go on (drawn in colRuffle,
    ' colCuff and colCollarPlacket).
    Friend Enum gToolBoxLayerList
        CollarPlacket = lyCollarPlacket
        Cuffs = lyCuff
        Ruffles = lyRuffle
    End Enum

End Module
