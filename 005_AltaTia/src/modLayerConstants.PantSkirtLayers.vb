' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modLayerConstants

    Friend Const glBCKFRT As Int32 = lyLFront

    Friend Const glPNTFRT As Int32 = lyUFront

    Friend Const glBCKBMD As Int32 = lyLBack

    Friend Const glPNTBMD As Int32 = lyUBack

    Friend Const LFRONTSEAM As Int32 = lyLFront

    Friend Const LBACKSEAM As Int32 = lyLBack

    Friend Const LSBACKSEAM As Int32 = lyLSBack

    Friend Const lFrntSeamL As Int32 = lyLFront

    Friend Const lBackSeamL As Int32 = lyLBack

End Module
