Option Strict Off
Option Explicit On
''' <summary>
''' Derived values depend on measurements, and on globals such as gdShWrist and gdSideseam, being
''' set before the values that use them. Keep that order when moving lines.
''' </summary>
Module modDesignDefaultSettings
    'This module initializes udt elements to factory default values - these are
    'not garment style specific.  However, "designer default settings" are 
    'garment style specific.  They are only loaded as applicable based on the selected
    'parent garment but not sub style.
    'Both sets of values are "settings" used in draft however the defaults are 
    'reset to the "designer's default settings" when the user selects start new.

    'This initializes udt elements used by more than one parent garment style and 
    'those not influenced by fabric characteristics such as stretch.
    'Elements that are garment-style specific are reset when the user selects
    'a new garment style
    Friend Sub LoadFactoryDefaultSettings()

        'notes
        udtDefault.Notes = ""

        ' This fills in only when the value is still zero, so a value already entered is kept. At
        ' 35% of height, a height of 64 gives 22.4. SleeveElbowDepth and the sleeve lengths are
        ' derived from this, so it must be set first.
        If gdShWrist = 0 Then
            gdShWrist = udtMeas.Height * 0.35
        End If

        ' This fills in only when zero. With Height 64 and Cb 16 it gives 64 - 16 - 8 = 40.
        ' KneeDepth and every sheath and skirt length are derived from it.
        If gdSideseam = 0 Then
            gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        End If
        If gdWristCir = 0 Then
            gdWristCir = 8 'default wrist circumference without ease
        End If

        'Actual Stretch Reduction
        'This is the body part factor for big/tall/petite adjustments
        'This is the reduction due to stretch percentage which always needs to be adjusted when updating
        'udtMeas.Height 
        'Use udtBaseMeas.height for this calculation
        'udtStyleText name for this reduction is "frmDefaults.txtAdjStretchHeight.Text"
        'To get this reduction percent:
        'frmDefaults.txtAdjStretchHeight.Text / gdFabricHtSpec  = body part factor
        'gdFabricHtSpec is from user input = fabric vertical stretch spec
        'Height is only reduced for horizontal stretch (standard)
        'See modGarments.ReduceHtForStretch for more info
        'For non-standard "vertical stretch" (less standard for commercial fabric),
        'the height is reduced for the amount of vertical stretch
        'stretch reduction is 0 to 1.  1 = no stretch reduction
        udtSetting.StretchReduction = 1#
        ' A value of 1 means no reduction. The reset comes before the call that works out the
        ' actual factor.
        Call GetStretchReduction()
        udtSetting.PantyStretchReduction = 1#
        Call GetPantyStretchReduction()
        'compute this value once to eliminate repetitive computations
        udtSetting.BraStretchReduction0 = 1#
        udtSetting.BraStretchReduction1 = 1#
        udtSetting.BraStretchReduction2 = 1#
        udtSetting.BraStretchReduction3 = 1#
        udtSetting.BraStretchReduction4 = 1#
        Call GetBraStretchReduction()

        udtStyleText.BraStretch0 = "No Stretch"
        udtStyleText.BraStretch1 = "No Stretch"
        udtStyleText.BraStretch2 = "No Stretch"
        udtStyleText.BraStretch3 = "No Stretch"
        udtStyleText.BraStretch4 = "No Stretch"
        udtStyleText.StretchFactor = "No Stretch"
        udtStyleText.PantyStretch = "No Stretch"

        'waist darts is the default
        udtStyle.WaistFit = 1

        'neckband
        udtSetting.CollarBandWidth = 1 ' Set width to 1-inch
        udtSetting.CollarBandHeight = 0.5 ' Set height to 1/2-inch

        'yoke 
        'yoke numbers matches yoke depth in GetYokeDepth
        'numbers will vary with garment
        'set to midpoint for giGarmentType = 6 (pant)

        Select Case giGarmentType
            Case 6
                ' For pants the yoke sits at half the hip depth; for other garments it sits 1
                ' above it. A HipDepth of 8 gives 4 or 7.
                udtSetting.LYokeDepth = udtDefault.HipDepth / 2
            Case Else
                udtSetting.LYokeDepth = udtDefault.HipDepth - 1
        End Select

        udtSetting.CfWaistDepth = 3
        udtSetting.CbWaistDepth = 3
        udtSetting.CfLength = udtMeas.Cf * 0.67

        udtSetting.BraHeight = 4
        udtSetting.BraCfHeight = 1.5
        udtSetting.BraCfWidth = 1
        udtSetting.BraCbHeight = 2
        udtSetting.BraUnderarmHeight = 0 '0 = standard
        udtSetting.BraBand = 0.5 '= 1/2 inch
        udtSetting.FStrapOffset = 0
        udtSetting.BStrapOffset = 0
        udtSetting.StrapWidth = 0.5
        udtStyle.BraCupShape = 2
        udtStyleText.BraCupShape = "Oval"

        udtSetting.SeamAll = 5 / 8 'don't use 0.625 to avoid VBA compiler rounding
        udtSetting.HemWidth = 2
        'use this to set cf length for CB LACING
        udtSetting.CfExtension = 0

        'sleeve hem
        udtSetting.SleeveHemCir = 7
        udtSetting.SleeveHemWidth = 2
        ' The elbow sits one third of the way down the shoulder-to-wrist length, so 22.4 / 3 is
        ' about 7.47.
        udtSetting.SleeveElbowDepth = gdShWrist / 3
        'sleeve elbow
        udtSetting.SleeveElbowCir = 10 'amount to ease at elbow (in)
        udtSetting.SleeveFlare = 4
        udtSetting.SleeveCuffWidth = 2
        ' The cuff is the wrist circumference plus 1.5 of overlap, so the default wrist of 8 gives
        ' 9.5.
        udtSetting.SleeveCuffLength = gdWristCir + 1.5
        udtSetting.SleeveCapEase = 0 'amount of ease for sleeve cap
        'number of gathers for sleeve cap
        ' set to arbitrary value of 3 will vary with amount of ease
        udtSetting.SleeveGathers = 3

        'this isn't a measurement but the sleeve length option number returned in GetSleeveLenMeas
        udtStyle.SleeveLenOption = 4

        'collar and waist line
        'these should set here according to factory defaults
        udtSetting.CollarWidth = 2

        udtSetting.BeltWidth = 2

        'Bra
        udtSetting.BraHeight = 4
        udtSetting.BraCbHeight = 2
        udtSetting.BraUnderarmHeight = 0 '0 = standard
        udtSetting.BraBand = 0.5 '= 1/2 inch
        udtSetting.FStrapOffset = 0
        udtSetting.BStrapOffset = 0


        'pant
        'these should be set to "factory chart"? which should
        'be garment dependent
        udtSetting.CrotchWidth = 1.5 '(crotch seam)* ease moves pant zipper
        'tweek these gd settings if not using super slim for fits
        udtSetting.KneeDepth = gdSideseam / 2 'pant length dependent
        udtSetting.KneeCir = 0.5 'ease for knee cir (bigger = narrower pant leg)
        udtSetting.PantFlare = 4
        udtStyle.PantLenOption = 5

        'this is really a draft dev harness thing but need to set it here
        udtSetting.GodetWidth = 5
        udtSetting.GodetHeight = 5

        'sheath princess dart lengths - these settings make a straight torso back 
        udtSetting.UFDartLength = 1
        udtSetting.UBDartLength = 1
        'tilt and hem flare torso dart lengths
        udtStyle.NumFTorsoDarts = 0
        udtStyle.NumBTorsoDarts = 0
        ' The front dart runs to half the hip depth and the back dart stops 2 short of it. A
        ' HipDepth of 8 gives 4 and 6.
        udtSetting.LFDartLength = udtSetting.HipDepth / 2
        udtSetting.LBDartLength = udtSetting.HipDepth - 2
        udtSetting.BTorsoDartPosition = 3

        udtSetting.ShoulderDartPos = 0
        udtSetting.BShoulderDartLength = 3
        udtSetting.FDartPosition = 3
        udtSetting.BDartPosition = 3

        'upper pocket default max size cm square (but not in french curve from template?)
        udtSetting.UPocketHeight = 4
        udtSetting.UPocketWidth = 3
        udtSetting.LPocketHeight = 4
        udtSetting.LPocketWidth = 3

        'pocket flaps
        udtSetting.UFLapHeight = 2
        udtSetting.UFlapWidth = 3

        'patch pocket with folds
        'These are pocket specs only but pkt depth and width matter.
        'pocket and fold depth should total pocket max depth.
        'Don't set fold width > folddepth or the fold won't hide side of pkt.
        udtSetting.PktOpen = 1
        ' The pocket depth stays 1 inside the hip depth, so a HipDepth of 8 gives 7.
        udtSetting.PktDepth = udtSetting.HipDepth - 1

        'bag
        'this is pattern piece specific
        If (udtSetting.HipDepth - 1) < 4 Then
            ' When HipDepth is below 5, the depth is fixed at 3. Otherwise it is 14 - HipDepth, so
            ' a HipDepth of 8 gives 6.
            udtSetting.BagDepth = 3
        Else
            udtSetting.BagDepth = 14 - udtSetting.HipDepth
        End If


        'bra
        udtDefault.BraHeight = 4
        udtDefault.BraCbHeight = 2
        udtDefault.BraCfHeight = 1.5
        udtDefault.BraCfWidth = 1
        udtDefault.BraUnderarmHeight = 0 '0 = standard
        udtDefault.BraBand = 0.5 '= 1/2 inch
        udtDefault.FStrapOffset = 0
        udtDefault.BStrapOffset = 0
        udtDefault.StrapWidth = 0.5
        udtDefault.BraCupShape = 2

        'pant
        udtDefault.CrotchWidth = 1.5
        udtDefault.WaistFit = 1

        udtDefault.SeamAll = 5 / 8
        udtDefault.FacingWidth = 2
        udtDefault.HemWidth = 2
        'default sleeve dimensions for tensor
        'if changing these, also change in LocalizeDefaults()
        udtDefault.SleeveHemCir = 9
        udtDefault.SleeveHemWidth = 2
        udtDefault.SleeveElbowDepth = gdShWrist / 3
        udtDefault.SleeveElbowCir = 10 'amount to ease at elbow (in)
        udtDefault.SleeveFlare = 4
        udtDefault.SleeveCuffWidth = 2
        'length is a percent of wrist length
        udtDefault.SleeveCuffLength = 7
        udtDefault.SleeveCuffLength = gdWristCir + 1.5
        udtDefault.SleeveCapHeight = 0
        udtDefault.SleeveGathers = 3
        udtDefault.SleeveLengthOption = 4
        udtDefault.CollarWidth = 2
        udtDefault.PantCrotchCut = 1 'the only choice

        udtDefault.WaistbandWidth = 1
        'these are set by the chart
        udtDefault.PantKneeDepth = (gdSideseam / 2) + 3
        udtDefault.PantKneeWidth = 0.5
        udtDefault.PantFlare = 4
        udtDefault.PantLengthOption = 5
        udtDefault.HemFlare = 3
        'use this to set cf length for CB LACING
        udtDefault.CfExtension = 0
        udtDefault.CbExtension = 0

        'pocket(s)
        'patch pocket with folds
        'These are pocket specs only but pkt depth and width matter.
        'pocket and fold depth should total pocket max depth.
        'Don't set fold width > folddepth or the fold won't hide side of pkt.
        udtDefault.PktOpen = 1
        udtDefault.PktDepth = udtSetting.HipDepth - 1

        'bag
        If (udtSetting.HipDepth - 1) < 4 Then
            udtDefault.BagDepth = 3
        Else
            udtDefault.BagDepth = 14 - udtSetting.HipDepth
        End If

        'pant 
        Call LoadPantFactoryDefaultSettings()
        'sleeve
        Call LoadSleeveFactoryDefaultSettings()

        'sets remaining factory default settings
        Call LoadFactorySettings()

        'sheath
        Call LoadSheathFactoryDefaultSettings()

        'skirt
        Call LoadSkirtFactoryDefaultSettings()

        'set these here w/ factory default udtDefault values??
        Call GetDefaultSleeveLength()
        Call GetDefaultPantLength()
        Call GetDefaultSheathLength()
        Call GetDefaultSkirtLength()
        Call GetSheathLength()
        Call GetSkirtLength()
        Call GetSleeveLength()
        Call GetPantLength()

        'this is masking the fact that we really need to set these
        'below using defaults not DD settings it seems
        Select Case giGarmentType
            ' Garment type 8 starts at knee length, option 2. Every other type starts at the short
            ' sheath length, option 1, which equals udtSetting.HipDepth. Both udtSetting and
            ' udtDefault are set so the dropdown and the draft agree.
            Case 8
                udtSetting.FinLength = udtDefault.SkirtKneeLen
                udtStyle.SkirtLenOption = 2
                udtStyleText.SkirtLenOption = "Knee"
                udtDefault.SkirtLenOption = 2
                udtDefault.SkirtLengthName = "Knee"
            Case Else
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtStyle.SheathLenOption = 1
                udtStyleText.SheathLenOption = "Short"
                udtDefault.SheathLenOption = 1
                udtDefault.SheathLengthName = "Short"
        End Select
        'to enforce solid design, new users (and developers) are having issues with names
        'in dropdowns being wrong if user switches from TG to other gg (like sheath) dropdown
        'if in SB with another gg selected and then switches to TG, the dropdown is wrong
        'it needs a factory default setting for skirtlen opt to function
        'This is a fix to remove development testing issues from causing grief for new users
        'New user should get used to the respective dropdown of eg sheath w/o having to change
        'it from another gg first
        If udtStyle.SkirtLenOption = 0 Then
            udtStyle.SkirtLenOption = 2
            udtStyleText.SkirtLenOption = "Knee"
        End If
        If udtDefault.SkirtLenOption = 0 Then
            udtDefault.SkirtLenOption = 2
            udtDefault.SkirtLengthName = "Knee"
        End If
    End Sub
    'These apply to the GUI settings but are not customizable in the Design wizard

    Friend Sub LoadFactorySettings()

        udtStyle.HemlineSweep = 1  'the only choice
        udtSetting.RaiseWaist = 3 'choices are divisors of measured waist

        udtSetting.HemFlare = 3  'the only choice

        udtSetting.WaistbandWidth = 1
        udtSetting.ButtonWidth = 0.5 'Diameter of button

        'skirt
        udtSetting.SkirtGathers = 2.5
        udtSetting.PantPanelWidth = 5
        udtSetting.SleevePleatWidth = 1

        'this stuff needs to replace the "design wizard"
        'pant
        'these should be set to "factory chart"
        'may want them garment dependent on type as there are choices?
        udtSetting.GodetHeight = 5 'pantFlare stuff
        ' This overrides the GodetWidth of 5 set earlier in LoadFactoryDefaultSettings, because
        ' this sub runs later, so the final setting is 3.
        udtSetting.GodetWidth = 3 'ditto
        udtSetting.RuffleWidth = 2 'pant
        udtSetting.RuffleGathers = 2.5 'pant
        udtSetting.PantCuffWidth = 1

        'collar and waist line
        'these should be set to "factory chart"
        udtSetting.CollarSpread = 2

        udtSetting.CollarPoint = 2

        udtSetting.NotchAngle = 10
        udtSetting.NotchWidth = 2
        udtSetting.NotchDepth = 2
        udtSetting.LapelAngle = 10
        udtSetting.LapelWidth = 2
        udtSetting.NotchPoint = 2

        udtSetting.PeakDepth = 1

    End Sub

    ''' <summary>
    ''' Sheath lengths are measured down from the waist. With a sideseam of 40 and KneeDepth 20 this
    ''' gives mini 10, knee 20, midi 30, maxi 38 and floor 40.
    ''' </summary>
    Friend Sub LoadSheathFactoryDefaultSettings()

        'sheath
        udtDefault.SheathShortLen = udtSetting.HipDepth
        udtDefault.SheathMiniLen = udtSetting.KneeDepth / 2
        udtDefault.SheathKneeLen = udtSetting.KneeDepth
        udtDefault.SheathMidiLen = gdSideseam - (udtSetting.KneeDepth / 2)
        udtDefault.SheathMaxiLen = gdSideseam - 2 'leave space for hem allowance
        udtDefault.SheathFloorLen = gdSideseam

    End Sub

    ''' <summary>
    ''' These use the same formulas as the sheath lengths, so the same figures give the same
    ''' lengths.
    ''' </summary>
    Friend Sub LoadSkirtFactoryDefaultSettings()

        'skirt
        'these are used in UI and design
        udtDefault.SkirtMiniLen = udtSetting.KneeDepth / 2
        udtDefault.SkirtKneeLen = udtSetting.KneeDepth
        udtDefault.SkirtMidiLen = gdSideseam - (udtSetting.KneeDepth / 2)
        udtDefault.SkirtMaxiLen = gdSideseam - 2 'leave space for hem allowance
        udtDefault.SkirtFloorLen = gdSideseam

    End Sub

    ''' <summary>
    ''' Lengths are taken from the inseam. An inseam of 30 gives shorts 10, bermuda 13, knee 15,
    ''' capri 27 and ankle 30.
    ''' </summary>
    Friend Sub LoadPantFactoryDefaultSettings()

        'pant
        udtDefault.PantShortsLen = (giInseam / 2) - 5   'about 4 in. from mid thigh
        udtDefault.PantBermudaLen = (giInseam / 2) - 2 'about 1 in above knee
        udtDefault.PantKneeLen = giInseam / 2
        udtDefault.PantCapriLen = giInseam - 3  'about 2 in. below mid calf
        udtDefault.PantAnkleLen = giInseam

        'pant hem
        udtDefault.PantShortsHem = (udtMeas.HipCir * 0.5) + 2 '18
        udtDefault.PantBermudaHem = (udtMeas.HipCir * 0.5) + 1 '17
        udtDefault.PantKneeHem = (udtMeas.HipCir * 0.4) + 1 '15
        udtDefault.PantCapriHem = (udtMeas.HipCir * 0.4) - 2 '13
        udtDefault.PantAnkleHem = (udtMeas.HipCir * 0.4) - 1 '14

    End Sub

    ''' <summary>
    ''' This sub must run after SleeveElbowDepth and gdShWrist are set. With gdShWrist 22.4: short
    ''' about 5.47, elbow about 7.47, three-quarter 13.4, wrist 16.4.
    ''' </summary>
    Friend Sub LoadSleeveFactoryDefaultSettings()

        'sleeve length set to 1 inch less than mid bicep= bicep - 2
        udtDefault.SleeveShortLen = udtSetting.SleeveElbowDepth - 2
        'above bicep
        udtDefault.SleeveElbowLen = udtSetting.SleeveElbowDepth
        'about 3" above wrist 3/4 wrist length portion of total sleeve
        udtDefault.SleeveThreeQtrLen = gdShWrist - 9 '14 - 3rd
        udtDefault.SleeveWristLen = gdShWrist - 6 '17 - 3rd

        'short sleeve hem ~ mid bicep + 1
        udtDefault.SleeveShortHem = udtMeas.Bicep + 1
        'elbow sleeve hem ~ elbow +1
        udtDefault.SleeveElbowHem = udtMeas.Bicep - 1
        '3/4 sleeve hem
        udtDefault.SleeveThreeQtrHem = udtMeas.Bicep - 1
        udtDefault.SleeveWristHem = 8 'allowance for cuff binding

    End Sub

End Module
