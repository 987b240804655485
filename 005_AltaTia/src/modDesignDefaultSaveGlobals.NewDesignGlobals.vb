' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDesignDefaultSaveGlobals

    ''' <summary>
    ''' Copies udtDefault into the current design's udtSetting and udtStyle, then recomputes the
    ''' lengths that depend on garment type. Types not listed in the Select Case get no sheath or
    ''' skirt length recomputation.
    ''' </summary>
    Friend Sub SetNewDesignGlobals()

        'All Design Globals are reset based on previous Loop
        udtSetting.SeamAll = udtDefault.SeamAll
        udtSetting.FacingWidth = udtDefault.FacingWidth
        udtSetting.HemWidth = udtDefault.HemWidth
        udtSetting.SleeveHemWidth = udtDefault.SleeveHemWidth
        udtSetting.SleeveCapHeight = udtDefault.SleeveCapHeight
        udtSetting.SleeveElbowDepth = udtDefault.SleeveElbowDepth
        udtSetting.SleeveElbowCir = udtDefault.SleeveElbowCir
        udtSetting.SleeveCuffWidth = udtDefault.SleeveCuffWidth
        udtSetting.SleeveCuffLength = udtDefault.SleeveCuffLength
        udtSetting.CollarWidth = udtDefault.CollarWidth

        'Design Waistband
        udtSetting.WaistbandWidth = udtDefault.WaistbandWidth

        'Knee Measurrements
        udtSetting.KneeCir = udtDefault.PantKneeWidth
        ' This writes back into udtDefault as well as the setting. For example, a side seam of 40
        ' gives a knee depth of 23.
        If udtDefault.PantKneeDepth = 0 Then udtDefault.PantKneeDepth = gdSideseam / 2 + 3
        udtSetting.KneeDepth = udtDefault.PantKneeDepth
        udtSetting.PantFlare = udtDefault.PantFlare
        udtStyle.CrotchCut = udtDefault.PantCrotchCut

        'udtSettings values
        udtSetting.HemFlare = udtDefault.HemFlare
        udtSetting.FlareDepth = udtDefault.FlareDepth
        udtSetting.CfExtension = udtDefault.CfExtension
        udtSetting.CbExtension = udtDefault.CbExtension
        udtSetting.PktOpen = udtDefault.PktOpen
        udtSetting.PktDepth = udtDefault.PktDepth
        udtSetting.BagDepth = udtDefault.BagDepth

        'udtStyle values
        udtStyle.TopLenOption = udtDefault.TopLenOption
        udtStyle.SleeveLenOption = udtDefault.SleeveLengthOption
        udtStyle.SkirtLenOption = udtDefault.SkirtLenOption
        udtStyle.SheathLenOption = udtDefault.SheathLenOption
        udtStyle.PantLenOption = udtDefault.PantLengthOption

        Select Case giGarmentType
            Case modGlobals.CAMEO_SHEATH
                GetDefaultSheathLength()
                GetSheathLength()

            Case modGlobals.CAMEO_BLOUSE, modGlobals.CAMEO_JACKET
                ' Blouses and jackets override the sheath option copied above with option 1 before
                ' their length is computed.
                udtStyle.SheathLenOption = 1
                GetDefaultSheathLength()
                GetSheathLength()

            Case modGlobals.CAMEO_DRESS, modGlobals.CAMEO_SKIRT
                GetDefaultSkirtLength()
                GetSkirtLength()
        End Select


        ' Sleeve and pant lengths are recomputed for every garment type.
        GetSleeveLength()
        GetPantLength()

    End Sub

End Module
