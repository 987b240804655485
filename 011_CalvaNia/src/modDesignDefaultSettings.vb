Module modDesignDefaultSettings

    ''' <summary>
    ''' Fills udtSetting and udtDefault with factory values, many derived from udtMeas and the gd
    ''' globals. Order matters: the gd globals are filled first, then the knee and elbow depths,
    ''' because the loaders called near the end read them.
    ''' </summary>
    Friend Sub LoadFactoryDesignDefaultSettings()
        udtDefault.Notes = ""
        If Not gbLoadStyle Then
            'ensures knit or stretch fabric has a 0 bust cup
            Call DefaultBustCupAdjustment(udtSetting.BustCupAdj)
        End If

        ' temporarily change gsystemsetup initial settings
        If gdShWrist = 0 Then
            ' A zero gdShWrist is estimated from height, so 64 gives 22.4. Only exactly zero is
            ' replaced; any other value is kept.
            gdShWrist = udtMeas.Height * 0.35
        End If
        If gdSideseam = 0 Then
            ' Height 64 with Cb 16 gives 64 - 16 - 8 = 40. The knee depth and every sheath and
            ' skirt length below read this, so it must be set before them.
            gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        End If
        If gdWristCir = 0 Then
            gdWristCir = 8.0#
        End If

        'shell settings
        udtSetting.SeamAll = 0.625
        udtSetting.FacingWidth = 2
        udtSetting.HemWidth = 2
        udtSetting.Blousing = 0

        udtSetting.RaiseWaist = 2
        udtSetting.BeltWidth = 2
        ' sleeve settings
        udtSetting.SleeveHemCir = 9
        udtSetting.SleeveHemWidth = 2   'up from 1 -7/15/2004
        ' udtsetting.sleevelength option is set by the int variable SleeveSelect. If changed here, it also must be changed in loadcurrent style
        udtSetting.SleeveElbowDepth = CInt(gdShWrist / 3)
        udtSetting.SleeveElbowCir = 10
        udtSetting.SleeveFlare = 4

        udtSetting.SleeveCuffWidth = 2
        ' Follows the wrist circumference, so the default wrist of 8 gives 9.5.
        udtSetting.SleeveCuffLength = gdWristCir + 1.5
        udtSetting.SleeveCapHeight = 0

        udtSetting.SleeveGathers = 3

        ' changed to from Classic to Designer default settings -7/29/2004
        udtStyle.SleeveLenOption = 4 ' make to 3/4 default -7/6/2004

        'collar width top collar
        udtSetting.CollarWidth = 2
        udtSetting.CollarBandWidth = 1
        udtSetting.CollarBandHeight = 0.5

        ' pant settings
        ' castle front
        udtStyle.CrotchCut = 1
        udtSetting.WaistbandWidth = 1   ' was 1.5  -7/15/2004
        ' Sideseam 40 gives 40 / 2 + 3 = 23. The sheath and skirt loaders take their mini, knee
        ' and midi lengths from this value.
        udtSetting.KneeDepth = gdSideseam / 2 + 3
        udtSetting.KneeCir = 0.5
        udtSetting.PantFlare = 4
        udtStyle.PantLenOption = 5
        udtSetting.HemFlare = 2
        udtSetting.FlareDepth = 0
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0
        udtSetting.StrapWidth = 2
        udtSetting.FrontHemDepth = 3   ' CastleP
        udtSetting.UPocketHeight = 4
        udtSetting.UPocketWidth = 3
        udtSetting.LPocketHeight = 4
        udtSetting.LPocketWidth = 3
        udtSetting.UFLapHeight = 2
        udtSetting.UFlapWidth = 3

        udtSetting.PktOpen = 1 '   should be 1 not 2  right hip bag
        ' HipDepth is read here but never assigned in this module, so it must hold the wearer's
        ' value before this sub runs. If it is still zero, PktDepth is -1 and BagDepth falls to 3.
        udtSetting.PktDepth = udtSetting.HipDepth - 1   'error in right hip bag
        ' The cutoff is HipDepth below 5. From 5 upward the bag gets shallower as HipDepth grows,
        ' so 8 gives 6.
        If (udtSetting.HipDepth - 1) < 4 Then
            udtSetting.BagDepth = 3
        Else
            ' CInt rounds halves to even, so HipDepth 8.5 gives 5.5, stored as 6, and 9.5 gives
            ' 4.5, stored as 4.
            udtSetting.BagDepth = CInt(14.0# - udtSetting.HipDepth)
        End If

        Select Case giGarmentType

            Case 14 ' godet
                ' Half the side seam, so 40 gives 20.
                udtSetting.GodetHeight = gdSideseam / 2
                udtSetting.GodetWidth = 3
                udtSetting.TrainLength = 0
            Case Else
                udtSetting.GodetHeight = 5
                udtSetting.GodetWidth = 5
                udtSetting.TrainLength = 20

        End Select

        ' shell defaults are set in apply settings
        '-----------------------------------------------

        ' update defaults values

        ' shell settings
        udtDefault.SeamAll = 0.625
        udtDefault.FacingWidth = 2
        udtDefault.HemWidth = 2

        udtDefault.SleeveHemCir = 9

        udtDefault.SleeveHemWidth = 2   'up from 1 -7/15/2004

        udtDefault.SleeveElbowDepth = CInt(gdShWrist / 3)
        udtDefault.SleeveElbowCir = 10
        udtDefault.SleeveFlare = 4

        udtDefault.SleeveCuffWidth = 2 ' was 1.5 changed t higher fullness -6/16/2004
        udtDefault.SleeveCuffLength = 7
        udtDefault.SleeveCuffLength = gdWristCir + 1.5 ' modified -6/29/04
        udtDefault.SleeveCapHeight = 0

        udtDefault.SleeveGathers = 3

        udtDefault.SleeveLengthOption = 4

        'collar width
        ' taken out the collarwidth change - 8/23/2000

        udtDefault.CollarWidth = 2

        ' pant settings
        ' CHANGED from critch to next line from empty crotch cut and crotch weight

        udtDefault.PantCrotchCut = 1

        udtDefault.WaistbandWidth = 1          ' was 1.5  -7/15/2004

        ' Unlike udtSetting.KneeDepth, this copy is rounded, so sideseam 41 gives 23.5, which CInt
        ' turns into 24.
        udtDefault.PantKneeDepth = CInt(gdSideseam / 2 + 3)
        udtDefault.PantKneeWidth = 0.5
        udtDefault.PantFlare = 4
        ' changed to ankle length -5/22/2007

        udtDefault.PantLengthOption = 5

        udtDefault.HemFlare = 2

        udtDefault.FlareDepth = 0
        udtDefault.CfExtension = 0
        udtDefault.CbExtension = 0

        ' shell bag settings
        udtDefault.PktOpen = 1   ' should be 1 not 2  right hip bag

        ' Same formulas as the udtSetting pocket block above; change both together or the default
        ' and current pocket values will differ.
        udtDefault.PktDepth = udtSetting.HipDepth - 1   'error in right hip bag
        If (udtSetting.HipDepth - 1) < 4 Then
            udtDefault.BagDepth = 3
        Else
            udtDefault.BagDepth = CInt(14.0# - udtSetting.HipDepth)
        End If
        ' added 'to inches to udtsetting.gwhipdepth and udtdefault.bagdepth to modularize reference gwhipdepth  -6/2/2000

        Call LoadPantFactoryDefaultSettings()

        ' Must follow the SleeveElbowDepth assignment, since the short and elbow sleeve lengths
        ' are taken from it.
        Call LoadSleeveFactoryDefaultSettings()
        Call LoadFactorySettings()
        ' LoadFactorySettings sets GodetHeight to 5; the godet design keeps half the side seam.
        If giGarmentType = 14 Then
            udtSetting.GodetHeight = gdSideseam / 2
        End If

        ' Both read udtSetting.KneeDepth and gdSideseam, and the FinLength switch below reads
        ' their results, so they must stay between the two.
        Call LoadSheathFactoryDefaultSettings()
        Call LoadSkirtFactoryDefaultSettings()

        Call GetSleeveLength() '  UPdated the current Sleeve Length variables with the correct sleeve settings
        Call GetPantLength()
        Call GetDefaultSleeveLength()
        Call GetDefaultPantLength()

        Call GetSheathLength()
        Call GetSkirtLength()
        Call GetDefaultSheathLength()
        Call GetDefaultSkirtLength()
        ' tracks the length changes for the sheath and skirt build method - 1/14/2004
        Select Case giGarmentType
            ' Types 2 and 4 start at the short sheath length, which equals HipDepth. All others
            ' start at knee length, which equals KneeDepth. Each option code and its name are set
            ' together and must match.
            Case 2, 4 ' sheath design, skirt design
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.FinLength = udtDefault.SheathShortLen

                udtStyle.SheathLenOption = 1 ' short sheath

                udtStyleText.SheathLenOption = "Short"

                udtDefault.SheathLenOption = 1 ' short sheath
                udtDefault.SheathLengthName = "Short"

            Case Else
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtStyle.SheathLenOption = 3 ' knee sheath
                udtStyleText.SheathLenOption = "Knee"
                udtDefault.SheathLenOption = 3 ' knee sheath
                udtDefault.SheathLengthName = "Knee"

        End Select

        'Code inserted on 11/12/2014--------------------------------------------

        'STYLE RECORD UPDATED ZERO TO KNEE  11/03/2014

        If udtStyle.SkirtLenOption = 0 Then
            ' Skirt option codes differ from sheath codes: knee is 2 here but 3 for the sheath.
            udtStyle.SkirtLenOption = 2 ' knee skirt
            udtStyleText.SkirtLenOption = "Knee"
        End If
        ' A nonzero option is left as it is, and in that case this sub does not set
        ' SkirtLengthName.
        If udtDefault.SkirtLenOption = 0 Then
            udtDefault.SkirtLenOption = 2 ' knee skirt
            udtDefault.SkirtLengthName = "Knee"
        End If

        'End-------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Fixed values only; nothing here depends on the wearer's measurements.
    ''' </summary>
    Friend Sub LoadFactorySettings()
        udtSetting.CfWaistDepth = 3
        udtSetting.CbWaistDepth = 3
        udtSetting.ShoulderDartPos = 0   ' inches
        udtSetting.SideDartPos = 0.5   ' fraction of waist arm length
        udtSetting.FYokeDepth = 3
        udtSetting.BYokeDepth = 3

        ' buttons
        udtSetting.ButtonWidth = 0.5

        ' skirt
        udtSetting.PleatWidth = 2
        udtStyle.NumPleats = 20   ' value times 4 for half pleats
        udtSetting.SkirtGathers = 2.5

        ' pants
        udtSetting.PantPanelWidth = 5
        ' pants pintucks, pleats and darts
        udtSetting.SleevePleatWidth = 1
        ' godet 
        udtSetting.GodetHeight = 5   'smaller than the default of 7
        ' ruffle
        udtSetting.RuffleWidth = 2
        udtSetting.RuffleGathers = 2.5
        ' kick pleat
        udtSetting.KickPleatHeight = 7
        ' castle front
        udtSetting.FrontHemDepth = 3
        ' pant cuff
        udtSetting.PantCuffWidth = 1
        ' collar
        udtSetting.CollarSpread = 2
        udtSetting.CollarPoint = 2

        'notched lapel
        udtSetting.NotchAngle = 80
        udtSetting.NotchWidth = 2
        udtSetting.NotchDepth = 2

        udtSetting.LapelAngle = -15
        udtSetting.LapelWidth = 2
        udtSetting.NotchPoint = 2
        udtSetting.PeakDepth = 1
    End Sub

    ''' <summary>
    ''' The targets are Integer, so fractional lengths are rounded on assignment.
    ''' </summary>
    Friend Sub LoadSheathFactoryDefaultSettings()
        udtDefault.SheathShortLen = udtSetting.HipDepth
        udtDefault.SheathMiniLen = udtSetting.KneeDepth - 6       ' decreased from -7 to -5 to -6 -2/7/2006
        udtDefault.SheathKneeLen = udtSetting.KneeDepth
        ' Sideseam 40 and KneeDepth 23 give 40 - 5.75 = 34.25, stored as 34.
        udtDefault.SheathMidiLen = gdSideseam - (udtSetting.KneeDepth / 4)
        udtDefault.SheathMaxiLen = gdSideseam - 2       ' automatically done in ApplySettings() -4/04/2004 70 - 72 for parts -4/25/2005
        udtDefault.SheathFloorLen = gdSideseam ' automatically done in ApplySettings() -4/04/2004
    End Sub

    ''' <summary>
    ''' Same formulas as the sheath lengths, without a short length; keep the two in step.
    ''' </summary>
    Friend Sub LoadSkirtFactoryDefaultSettings()
        udtDefault.SkirtMiniLen = udtSetting.KneeDepth - 6
        udtDefault.SkirtKneeLen = udtSetting.KneeDepth
        udtDefault.SkirtMidiLen = gdSideseam - (udtSetting.KneeDepth / 4)
        udtDefault.SkirtMaxiLen = gdSideseam - 2       ' automatically done in ApplySettings() -4/04/2004 70 - 72 for parts -4/25/2005
        udtDefault.SkirtFloorLen = gdSideseam ' automatically done in ApplySettings() -4/04/2004
    End Sub

    Friend Sub LoadPantFactoryDefaultSettings()
        ' giInseam / 2 is a floating division into Integer fields, so halves round to even. An
        ' inseam of 29 gives shorts 9.5 stored as 10, and knee 14.5 stored as 14.
        udtDefault.PantShortsLen = (giInseam / 2) - 5       ' 1 inch longer, length has been modified -5/27/2007
        udtDefault.PantBermudaLen = (giInseam / 2) - 2                       ' changed from mid thigh length -5/27/2007
        udtDefault.PantKneeLen = giInseam / 2          ' changed to inseam  -8/26/2004
        udtDefault.PantCapriLen = giInseam - 3
        udtDefault.PantAnkleLen = giInseam
        ' A hip circumference of 40 gives hems of 22, 21, 17, 14 and 15, from shorts to ankle.
        udtDefault.PantShortsHem = CInt((udtMeas.HipCir * 0.5) + 2)
        udtDefault.PantBermudaHem = CInt((udtMeas.HipCir * 0.5) + 1)
        udtDefault.PantKneeHem = CInt((udtMeas.HipCir * 0.4) + 1)
        udtDefault.PantCapriHem = CInt((udtMeas.HipCir * 0.4) - 2)
        udtDefault.PantAnkleHem = CInt((udtMeas.HipCir * 0.4) - 1)
    End Sub

    ''' <summary>
    ''' Needs udtSetting.SleeveElbowDepth and gdShWrist set first. With gdShWrist 22.4 and Bicep 11
    ''' this gives lengths 5, 7, 13 and 16, and hems 12, 10, 10 and the fixed 8.
    ''' </summary>
    Friend Sub LoadSleeveFactoryDefaultSettings()
        udtDefault.SleeveShortLen = CInt(udtSetting.SleeveElbowDepth - 2)
        udtDefault.SleeveElbowLen = CInt(udtSetting.SleeveElbowDepth)
        udtDefault.SleeveThreeQtrLen = CInt(gdShWrist - 9)
        udtDefault.SleeveWristLen = CInt(gdShWrist - 6)
        udtDefault.SleeveShortHem = CInt(udtMeas.Bicep + 1)
        udtDefault.SleeveElbowHem = CInt(udtMeas.Bicep - 1)
        udtDefault.SleeveThreeQtrHem = CInt(udtMeas.Bicep - 1) ' sleeveelbowhem
        udtDefault.SleeveWristHem = 8
    End Sub

End Module
