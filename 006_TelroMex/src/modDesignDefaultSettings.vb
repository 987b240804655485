Module modDesignDefaultSettings

    ''' <summary>
    ''' Factory settings of the women's slopers: the fit and design defaults, then the bra values no
    ''' screen of this program sets (values as in the sibling design defaults), and the finished
    ''' length at the hip depth, as the long sheath's length list starts it (ChangeFinishedSheathLength).
    ''' </summary>
    Friend Sub LoadWomenFactoryDefaultSettings()

        LoadFactoryFitDefaultsSettings()
        LoadFactoryDesignDefaultSettings()

        udtSetting.BraHeight = 4
        udtSetting.BraCfHeight = 1.5
        udtSetting.BraCfWidth = 1
        udtSetting.BraCbHeight = 2
        udtSetting.BraUnderarmHeight = 0 '0 = standard
        udtSetting.BraBand = 0.5 '= 1/2 inch
        udtSetting.FStrapOffset = 0
        udtSetting.BStrapOffset = 0
        udtSetting.StrapWidth = 0.5

        udtSetting.FinLength = udtDefault.HipDepth
        LoadPantsFinLength()

    End Sub

    ''' <summary>Factory settings of the men's slopers: the fit and design defaults and the pants length.</summary>
    Friend Sub LoadMenFactoryDefaultSettings()
        ' A men's chart sets no under-bust or crotch fractions (DrawWomen does): none, as at a fresh start, not the last chart's.
        udtMeas.UnderBust = 0 : gdFCrotch = 0 : gdBCrotch = 0
        LoadFactoryFitDefaultsSettings()
        LoadFactoryDesignDefaultSettings()
        LoadPantsFinLength()
    End Sub

    ''' <summary>Factory settings of the children's slopers: the fit and design defaults and the pants length.</summary>
    Friend Sub LoadChildrenFactoryDefaultSettings()
        ' DrawChild sets no crotch fractions (DrawWomen does): none, as at a fresh start, not the last chart's.
        gdFCrotch = 0 : gdBCrotch = 0
        LoadFactoryFitDefaultsSettings()
        LoadFactoryDesignDefaultSettings()
        LoadPantsFinLength()
    End Sub

    ''' <summary>
    ''' Factory design values the drafts read (values as in sibling 011's design defaults). The
    ''' udtDefault ones reach udtSetting through SetNewDesignGlobals, unless a Defaults row replaces
    ''' them. Runs after the fit defaults, which fill udtMeas.ShWrist.
    ''' </summary>
    Private Sub LoadFactoryDesignDefaultSettings()
        udtSetting.SleeveHemCir = 9
        udtSetting.ButtonWidth = 0.5

        udtDefault.SeamAll = 0.625
        udtDefault.HemWidth = 2
        udtDefault.SleeveHemWidth = 2
        udtDefault.SleeveElbowDepth = CInt(udtMeas.ShWrist / 3)
        udtDefault.SleeveElbowCir = 10
        udtDefault.PantCrotchCut = 1
        udtDefault.WaistbandWidth = 1
        udtDefault.PantKneeDepth = gdSideseam / 2 + 3
        udtDefault.PantKneeWidth = 0.5
    End Sub

    ''' <summary>
    ''' The pants length starts at the chart's full inseam, the middle of the inseam length list the
    ''' sloper screens fill (giInseam plus or minus 4).
    ''' </summary>
    Private Sub LoadPantsFinLength()
        udtSetting.PantsFinLength = giInseam
    End Sub

    ''' <summary>
    ''' Copies udtDefault into the current design's udtSetting and udtStyle (from sibling 011; this
    ''' program has no length routines to recompute afterwards).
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

    End Sub

End Module
