Module modDesignDefaultSettings
    ''' <summary>
    ''' This fills the working settings (udtSetting), the defaults (udtDefault) and the style
    ''' options (udtStyle) from the measurements. Later steps read values set by earlier ones.
    ''' </summary>
    Friend Sub LoadFactoryDefaultSettings()
        '*    This procedure sets the factory default settings
        '*    to be used when patterns are created automatically.

        udtDefault.Notes = ""
        ' Both the default and the working stretch type are 0 before the stretch reductions are
        ' fetched.
        udtDefault.StretchType = 0
        udtSetting.StretchType = udtDefault.StretchType
        GetStretchReduction()
        GetDefaultStretchReduction()

        ' Zero means not measured. Only zero values are replaced, so measured values survive. A
        ' height of 64 gives 64 * 0.3 = 19.2 for shoulder to wrist.
        If gdShWrist = 0 Then gdShWrist = udtMeas.Height * 0.3
        ' Height 64 with Cb 16 gives 64 - 16 - 7 = 41.
        If gdSideseam = 0 Then gdSideseam = udtMeas.Height - udtMeas.Cb - 7
        Dim bWristGuessed As Boolean = (gdWristCir = 0)
        If gdWristCir = 0 Then gdWristCir = 8   'guess

        '* Set default settings
        udtSetting.SeamAll = 0.375
        udtSetting.FacingWidth = 1
        udtSetting.HemWidth = 1
        udtSetting.Blousing = 0
        udtSetting.RaiseWaist = 2
        udtSetting.BeltWidth = 2
        udtSetting.FootLength = 5
        '* Sleeve settings
        udtSetting.SleeveHemCir = 6
        udtSetting.SleeveHemWidth = 1
        ' This is one third of shoulder to wrist, so 19.2 gives 6.4.
        ' LoadSleeveFactoryDefaultSettings bases its short and elbow lengths on this value.
        udtSetting.SleeveElbowDepth = gdShWrist / 3
        udtSetting.SleeveElbowCir = 5
        udtSetting.SleeveFlare = 3
        udtSetting.SleeveCuffWidth = 2
        udtSetting.SleeveCuffLength = gdWristCir + 1.5
        udtSetting.SleeveCapHeight = 0
        udtSetting.SleeveGathers = 3
        udtStyle.SleeveLenOption = 4

        '* Collar settings
        udtSetting.CollarWidth = 2
        udtSetting.CollarBandWidth = 1
        udtSetting.CollarBandHeight = 0.5

        '* Pant settngs
        udtSetting.CrotchWidth = 2
        udtSetting.WaistbandWidth = 1
        ' The knee sits halfway down the side seam, so 41 gives 20.5. The sheath and skirt length
        ' lists are built from it.
        udtSetting.KneeDepth = gdSideseam * 0.5
        udtSetting.KneeCir = 0.5
        udtStyle.PantLenOption = 5
        udtSetting.FlareDepth = 0
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0

        '* Skirt settings
        udtSetting.GodetWidth = 5
        udtSetting.GodetHeight = 5
        udtSetting.UPocketHeight = 3
        udtSetting.UPocketWidth = 2
        udtSetting.LPocketHeight = 3
        udtSetting.LPocketWidth = 2
        udtSetting.UFLapHeight = 1
        udtSetting.UFlapWidth = 2
        udtSetting.StrapWidth = 2
        ' The toddler chart narrows the strap from 2 to 1.
        If gbToddlerChart Then udtSetting.StrapWidth = 1

        '* Coat settings
        udtSetting.FrontHemDepth = 3
        udtSetting.BackHemDepth = 3
        udtSetting.PktOpen = 1
        ' HipDepth is not set in this procedure, so it must already hold a value. With HipDepth 7
        ' the pocket depth is 6 and the bag depth is 3.
        udtSetting.PktDepth = udtSetting.HipDepth - 1
        ' The test is HipDepth below 5. HipDepth 4 gives a bag of 3 and HipDepth 5 gives 10 - 5 =
        ' 5.
        If (udtSetting.HipDepth - 1 < 4) Then
            udtSetting.BagDepth = 3
        Else
            udtSetting.BagDepth = 10 - udtSetting.HipDepth
        End If

        '* set defaults for membrenes
        udtDefault.SeamAll = 0.375
        udtDefault.FacingWidth = 1
        udtDefault.HemWidth = 1

        udtDefault.SleeveHemCir = 6
        udtDefault.SleeveHemWidth = 2
        udtDefault.SleeveElbowDepth = gdShWrist / 3
        udtDefault.SleeveElbowCir = 5
        udtDefault.SleeveFlare = 3
        udtDefault.SleeveCuffWidth = 2
        udtDefault.SleeveCuffLength = 6
        udtDefault.SleeveCuffLength = gdWristCir + 1.5
        udtDefault.SleeveCapHeight = 0
        udtDefault.SleeveGathers = 3
        udtDefault.SleeveLengthOption = 4

        '* Collar defualts
        udtDefault.CollarWidth = 2

        udtDefault.PantCrotchCut = 1
        udtDefault.WaistFit = 3
        udtDefault.WaistbandWidth = 1
        udtDefault.KneeDepth = gdSideseam * 0.5
        udtDefault.KneeWidth = 0.5
        udtDefault.PantLengthOption = 5
        udtDefault.FlareDepth = 0
        udtDefault.CfExtension = 0
        udtDefault.CbExtension = 0

        udtDefault.PktOpen = 1
        udtDefault.PktDepth = udtSetting.HipDepth - 1
        If (udtSetting.HipDepth - 1 < 4) Then
            udtDefault.BagDepth = 3
        Else
            udtDefault.BagDepth = 10 - udtSetting.HipDepth
        End If

        udtDefault.HemFlare = 2
        udtDefault.PantFlare = 4
        ' The working flare values start equal to the defaults.
        udtSetting.HemFlare = udtDefault.HemFlare
        udtSetting.PantFlare = udtDefault.PantFlare

        If giGarmentType = 14 Then
            udtSetting.SleeveHemCir = 4
            udtSetting.SleeveHemWidth = 1
            udtSetting.SleeveFlare = 2
            udtSetting.SleeveCuffWidth = 1
            udtSetting.SleeveCuffLength = gdWristCir + 1.5
            udtSetting.SleeveGathers = 2
            ' The earlier cuff lengths already used the old wrist value. Only a guessed wrist
            ' is replaced; it is then nonzero, so a later call keeps 5 instead of falling back to 8.
            If bWristGuessed Then gdWristCir = 5
        End If

        ' Keep this order. These loaders read udtSetting.SleeveElbowDepth, udtSetting.KneeDepth
        ' and gdSideseam set above. The Select below reads SheathShortLen and SheathKneeLen, which
        ' LoadSheathFactoryDefaultSettings fills.
        Call LoadPantFactoryDefaultSettings()

        Call LoadSleeveFactoryDefaultSettings()

        Call LoadFactorySettings()

        Call LoadSheathFactoryDefaultSettings()

        Call LoadSkirtFactoryDefaultSettings()

        '* get the initial sleeve and pant length options
        Call GetSleeveLength()
        Call GetPantLength()

        Call GetDefaultSleeveLength()
        Call GetDefaultPantLength()

        Call GetSheathLength()
        Call GetSkirtLength()
        Call GetDefaultSheathLength()
        Call GetDefaultSkirtLength()

        ' Keep each option number paired with its name: sheath option 1 is "Short" and 3 is
        ' "Knee". Only types 13 and 14 also set the skirt finished length, and cases 1, 2 and 4
        ' leave it unchanged.
        Select Case giGarmentType
            Case 13, 14
                udtSetting.SkirtFinLength = udtDefault.KneeDepth
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtStyle.SheathLenOption = 1
                udtStyleText.SheathLenOption = "Short"
                udtDefault.SheathLenOption = 1
                udtDefault.SheathLengthName = "Short"
            Case 1, 2, 4
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtStyle.SheathLenOption = 1
                udtStyleText.SheathLenOption = "Short"
                udtDefault.SheathLenOption = 1
                udtDefault.SheathLengthName = "Short"
            Case Else
                udtSetting.SkirtFinLength = udtDefault.SheathKneeLen
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SktFinLength = udtDefault.SheathKneeLen
                udtStyle.SheathLenOption = 3
                udtStyleText.SheathLenOption = "Knee"
                udtDefault.SheathLenOption = 3
                udtDefault.SheathLengthName = "Knee"
        End Select

        ' Zero means no option chosen, so an option set earlier in this procedure is kept. In the
        ' skirt list "Knee" is option 2, not 3 as in the sheath list.
        If (udtStyle.SkirtLenOption = 0) Then
            udtStyle.SkirtLenOption = 2
            udtStyleText.SkirtLenOption = "Knee"
        End If

        If (udtDefault.SkirtLenOption = 0) Then
            udtDefault.SkirtLenOption = 2
            udtDefault.SkirtLengthName = "Knee"
        End If

        udtDefault.SeamAll = udtDefault.SeamAll

    End Sub

    Friend Sub LoadFactorySettings()
        '*    This subroutine sets the factory default setting in several
        '*    dialogs regarding alterations tools, collar, and pants styles.

        '*   Set alterations dialog factory setting.

        udtSetting.CfWaistDepth = 3         ' Distance cf grainline is from waistline.
        udtSetting.CbWaistDepth = 3         ' Distance cb grainline is from waistline.
        udtSetting.ShoulderDartPos = 0      ' Dart is set to remain at neckline.
        udtSetting.FYokeDepth = 3           ' Default fyoke depth is 3".
        udtSetting.BYokeDepth = 3           ' Default byoke depth is 3".

        Select Case giGarmentType

            Case 6
                ' For type 6 the lower yoke sits halfway down the hip depth, so HipDepth 8 gives
                ' 4. Other garments give 7. This reads udtDefault.HipDepth, while the pocket
                ' depths read udtSetting.HipDepth.
                udtSetting.LYokeDepth = udtDefault.HipDepth / 2    ' Default to halfway down
            Case Else
                udtSetting.LYokeDepth = udtDefault.HipDepth - 1    ' Allow one inch below waist.
        End Select

        udtSetting.ButtonWidth = 0.5
        udtSetting.PleatWidth = 2           ' 2 inches gives a 1" pleat with cartridge pleating.
        udtStyle.NumPleats = 20
        udtSetting.SkirtGathers = 2.5       ' Could be a minimum of only 1-1/4 full to a maximum of 5 fulness. How full the gathers should be desired for the final result of the ruffle or skirt.
        udtSetting.PantPanelWidth = 5       ' Default to 5"
        udtSetting.SleevePleatWidth = 1
        udtSetting.GodetHeight = 5          ' How long desired godet is.

        '*   Setup everything that is for an ultrasuede coat.
        udtSetting.RuffleWidth = 2          ' How wide or deep each ruffle will be.
        udtSetting.RuffleGathers = 2.5      ' Could be a minimum of only 1-1/4 full to a maximum of 5 fulness. How full the gathers should be desired for the final result of the ruffle or skirt.
        udtSetting.KickPleatHeight = 7      ' Give the distance from hem of pant leg you wish it to be turned back and stitched.
        udtSetting.FrontHemDepth = 3

        '* pants
        udtSetting.PantCuffWidth = 1
        '*   End of the alterations special adjustments.

        '*   Setup base default settings for collar standard.
        '*   These settings may need to be changed depending on garment.

        '*   Collar or lapel lay on body (Normal).
        '*   Collar or lapel touch top of the ear (Men).
        '*   Collar or lapel 1" from the top of the ear.
        '*   Collar or lapel 1/2" below the ear lobe. This
        '*      puts you in the range of the old milltary.
        '*   Military - 1/2" below bottom of ear (1.25" tall)
        '*   College  - mid head (ear to middle of ear)
        '*   Ranger   - with lowest point on ear (1.75 tall)

        Select Case giGarmentType

            ' The tuxedo uses 1 where other garments use 2 for spread, point, notch and lapel
            ' width. NotchAngle, LapelAngle and PeakDepth are the same in both branches.
            Case 14   '* Tuxedo
                udtSetting.CollarSpread = 1                 'Give a little room for the spread..(Factory default setting is 2). Collar turned out too narrow orginally.
                udtSetting.CollarPoint = 1
                udtSetting.NotchAngle = 80                 '(Orginally 70) Factory default index number. Not really needed for collar. However it is used for laying out parallel lines for the lapels.
                udtSetting.NotchWidth = 1                  '(Orginally 2) The orginal default was 2.25. We are moving amount to effect waist adjustment due to shrinkage.
                udtSetting.NotchDepth = 1
                udtSetting.LapelAngle = -15                '(Orginally -30) is -15. Default is how quickly the lapel widens from 1/2", width not Not really needed but used for parallel lines for lapels.
                udtSetting.LapelWidth = 1                  '(Orginally 2) Amount of width needed to stitch down and still make the insertion of a pocket needed for a smoking jacket.
                udtSetting.NotchPoint = 1
                udtSetting.PeakDepth = 1

            Case Else     '* All others

                udtSetting.CollarSpread = 2                 'Give a little room for the spread..(Factory default setting is 2). Collar turned out too narrow orginally.
                udtSetting.CollarPoint = 2
                udtSetting.NotchAngle = 80                 '(Orginally 70) Factory default index number. Not really needed for collar. However it is used for laying out parallel lines for the lapels.
                udtSetting.NotchWidth = 2                  '(Orginally 2) The orginal default was 2.25. We are moving amount to effect waist adjustment due to shrinkage.
                udtSetting.NotchDepth = 2
                udtSetting.LapelAngle = -15                '(Orginally -30) is -15. Default is how quickly the lapel widens from 1/2", width not Not really needed but used for parallel lines for lapels.
                udtSetting.LapelWidth = 2                  '(Orginally 2) Amount of width needed to stitch down and still make the insertion of a pocket needed for a smoking jacket.
                udtSetting.NotchPoint = 2
                udtSetting.PeakDepth = 1
        End Select
    End Sub

    Friend Sub LoadSheathFactoryDefaultSettings()
        '*    This procedure sets the factory default settings
        '*    for the sheath and other dresses to be used when
        '*    determining the dress and sheath length list.
        '*    It is described here as the dress to make a sheath
        '*    and other dress style settings.

        udtDefault.SheathShortLen = udtSetting.HipDepth
        udtDefault.SheathMiniLen = udtSetting.KneeDepth / 2
        udtDefault.SheathKneeLen = udtSetting.KneeDepth                  ' Sheath is knee length.
        ' Division binds first, so this is sideseam minus a quarter of knee depth. With 41 and
        ' 20.5 the list is mini 10.25, knee 20.5, midi 35.875, maxi 39 and floor 41.
        udtDefault.SheathMidiLen = gdSideseam - udtSetting.KneeDepth / 4
        udtDefault.SheathMaxiLen = gdSideseam - 2                  ' Dress is two inches from floor.
        udtDefault.SheathFloorLen = gdSideseam                  ' Dress touches the floor.

    End Sub

    Friend Sub LoadSkirtFactoryDefaultSettings()
        '*    This procedure sets the factory default settings
        '*    for the skirt and other dresses to be used when
        '*    determining the skirt and dress length list.
        '*    It is described here as the dress to make a skirt
        '*    and other dress style settings.

        udtDefault.SkirtMiniLen = udtSetting.KneeDepth / 2
        udtDefault.SkirtKneeLen = udtSetting.KneeDepth                  ' Dress is knee length.
        udtDefault.SkirtMidiLen = gdSideseam - udtSetting.KneeDepth / 4
        udtDefault.SkirtMaxiLen = gdSideseam - 2                  ' Dress is two inches from floor.
        udtDefault.SkirtFloorLen = gdSideseam                  ' Dress touches the floor.

    End Sub

    Friend Sub LoadPantFactoryDefaultSettings()

        ' / divides without truncating, so an inseam of 31 gives a knee length of 15.5. An inseam
        ' of 30 gives shorts 10, bermuda 13, knee 15, capri 27 and ankle 30.
        udtDefault.PantShortsLen = giInseam / 2 - 5
        udtDefault.PantBermudaLen = giInseam / 2 - 2
        udtDefault.PantKneeLen = giInseam / 2
        udtDefault.PantCapriLen = giInseam - 3                  ' A little longer than the knee.
        udtDefault.PantAnkleLen = giInseam                      ' True length is desired.(To the ankle.)

        ' A hip circumference of 40 gives hems of 22, 21, 17, 14 and 15, from shorts to ankle.
        udtDefault.PantShortsHem = udtMeas.HipCir * 0.5 + 2
        udtDefault.PantBermudaHem = udtMeas.HipCir * 0.5 + 1
        udtDefault.PantKneeHem = udtMeas.HipCir * 0.4 + 1
        udtDefault.PantCapriHem = udtMeas.HipCir * 0.4 - 2      ' Leg on a little to the skinny side.
        udtDefault.PantAnkleHem = udtMeas.HipCir * 0.4 - 1

    End Sub

    Friend Sub LoadSleeveFactoryDefaultSettings()

        ' Type 13 takes less off shoulder to wrist (4 and 1) than other garments (9 and 6). With
        ' 19.2 that gives 15.2 and 18.2 here, against 10.2 and 13.2 below. The wrist hem is a
        ' fixed 4 here and 8 for other garments.
        If giGarmentType = 13 Then
            udtDefault.SleeveShortLen = udtSetting.SleeveElbowDepth - 2
            udtDefault.SleeveElbowLen = udtSetting.SleeveElbowDepth              ' Distance to elbow from shoulder.
            udtDefault.SleeveThreeQtrLen = gdShWrist - 4
            udtDefault.SleeveWristLen = gdShWrist - 1              ' A little longer for a coat, but will remove length when actual fitting is done.
            udtDefault.SleeveShortHem = udtMeas.Bicep + 1
            udtDefault.SleeveElbowHem = udtMeas.Bicep - 1
            udtDefault.SleeveThreeQtrHem = udtMeas.Bicep - 1
            udtDefault.SleeveWristHem = 4
        Else
            udtDefault.SleeveShortLen = udtSetting.SleeveElbowDepth - 2
            udtDefault.SleeveElbowLen = udtSetting.SleeveElbowDepth              ' Distance to elbow from shoulder.
            udtDefault.SleeveThreeQtrLen = gdShWrist - 9
            udtDefault.SleeveWristLen = gdShWrist - 6              ' Arm measurement designed from shoulder to the wrist when bent and bent slightly at the elbow giving this measurement.
            udtDefault.SleeveShortHem = udtMeas.Bicep + 1
            udtDefault.SleeveElbowHem = udtMeas.Bicep - 1
            udtDefault.SleeveThreeQtrHem = udtMeas.Bicep - 1
            udtDefault.SleeveWristHem = 8
        End If
    End Sub
End Module
