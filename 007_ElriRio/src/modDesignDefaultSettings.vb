''' <summary>
''' The factory design settings and the fit defaults put into the design settings (the sibling
''' libraries' LoadFactoryDesignDefaultSettings, LoadFactorySettings and SetNewFitDefaultsGlobals,
''' with the members this program reads).
''' </summary>
Module modDesignDefaultSettings

    ''' <summary>
    ''' Fills udtSetting with the factory design values, some derived from the chart through the gd
    ''' globals.
    ''' </summary>
    Friend Sub LoadFactoryDesignDefaultSettings()
        If Not gbLoadStyle Then
            'ensures knit or stretch fabric has a 0 bust cup
            Call DefaultBustCupAdjustment(udtSetting.BustCupAdj)
        End If

        'shell settings
        udtSetting.SeamAll = 0.625
        udtSetting.FacingWidth = 2
        udtSetting.HemWidth = 2
        udtSetting.Blousing = 0
        udtSetting.RaiseWaist = 2
        ' sleeve settings
        udtSetting.SleeveHemCir = 9
        udtSetting.SleeveElbowDepth = CInt(gdShWrist / 3)
        udtSetting.SleeveCapHeight = 0
        udtStyle.SleeveLenOption = 4
        udtDefault.SleeveWristLen = gdShWrist - 6
        'collar width top collar
        udtSetting.CollarWidth = 2
        udtSetting.CollarBandWidth = 1
        udtSetting.CollarBandHeight = 0.5
        ' Sideseam 40 gives 40 / 2 + 3 = 23.
        udtSetting.KneeDepth = gdSideseam / 2 + 3
        udtSetting.HemFlare = 2
        udtSetting.FlareDepth = 0
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0
        udtSetting.FrontHemDepth = 3
        udtSetting.TrainLength = 20

        udtSetting.CfWaistDepth = 3
        udtSetting.CbWaistDepth = 3
        udtSetting.ButtonWidth = 0.5
        udtSetting.PleatWidth = 2
        udtSetting.RuffleWidth = 2
        udtSetting.KickPleatHeight = 7
        udtSetting.CollarSpread = 2
        udtSetting.NotchWidth = 2
        udtSetting.NotchDepth = 2
        udtSetting.LapelAngle = -15
        udtSetting.LapelWidth = 2
        udtSetting.PeakDepth = 1
    End Sub

    ''' <summary>
    ''' Copies the fit defaults in udtDefault into the design settings, and derives the front and
    ''' back values of each split pair.
    ''' </summary>
    Friend Sub SetNewFitDefaultsGlobals()
        udtSetting.ChestEase = udtDefault.ChestEase
        udtSetting.HipEase = udtDefault.HipEase
        udtSetting.SideArmPoint = udtDefault.SideArmPoint
        udtSetting.SideHipPoint = udtDefault.SideHipPoint
        udtSetting.Armdrop = udtDefault.ArmDrop
        udtSetting.TummyAdj = udtDefault.TummyAdj
        udtSetting.ShoulderHeight = udtDefault.ShoulderHeight
        udtSetting.ShoulderLength = udtDefault.ShoulderLength
        udtSetting.FNeckDepth = udtDefault.FNeckDepth
        udtSetting.BNeckDepth = udtDefault.BNeckDepth
        udtSetting.NeckWidth = udtDefault.NeckWidth
        udtSetting.NeckPoint = udtDefault.NeckPoint
        ' The front takes the opposite sign and the back keeps it.
        udtSetting.FNeckPoint = -udtSetting.NeckPoint
        udtSetting.BNeckPoint = udtSetting.NeckPoint
        udtSetting.FShoulderPoint = -udtDefault.ShoulderPoint
        udtSetting.BShoulderPoint = udtDefault.ShoulderPoint
        udtSetting.FNeckWidth = udtDefault.FNeckWidth
        udtSetting.FNeckHeight = udtDefault.FNeckHeight
        udtSetting.BNeckWidth = udtDefault.BNeckWidth
        udtSetting.BNeckHeight = udtDefault.BNeckHeight
        udtSetting.UFDartLength = udtDefault.UFDartLength
        udtSetting.LFDartLength = udtDefault.LFDartLength
        udtSetting.BShoulderDartLength = udtDefault.BShoulderDartLength
        udtSetting.DartPtVert = udtDefault.ShldBust
        udtSetting.DartPtHorz = udtDefault.BustApex
        udtSetting.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        udtStyle.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtSetting.SSMove = udtDefault.SSMove
        udtSetting.CfDrop = udtDefault.CfDrop
        udtSetting.CbDrop = udtDefault.CbDrop
        udtSetting.SsDrop = udtDefault.SsDrop
        udtSetting.HipDepth = udtDefault.HipDepth
        udtSetting.KneeDepth = udtDefault.KneeDepth
        udtSetting.FChestLevel = udtDefault.FChestLevel
        udtSetting.BChestLevel = udtDefault.BChestLevel
        udtSetting.FChestWidth = udtDefault.FChestWidth
        udtSetting.BChestWidth = udtDefault.BChestWidth
        ' The garment's length and the sleeve's, from the shell.
        udtSetting.FinLength = udtDefault.ShellFinLength
        udtSetting.SleeveLength = udtDefault.ShellSleeveLength
    End Sub

End Module
