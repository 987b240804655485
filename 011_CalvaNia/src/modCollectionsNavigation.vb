''' <summary>
''' Routes a style-group key from the collections screens to the routine that sets up the matching
''' options, and then refreshes the collection style. SetCollectionStyleOptions handles style, tab
''' and garment-part groups, and EnableCollectionsSettingsByStyle handles measurement combo groups.
''' Both work on shared globals such as giComponentFlag, udtStyle, gbLoadStyle and giGarmentType, so
''' the active tab flag and garment type must be set before the call. Every call, including one with
''' an unknown key, ends in UpdateCollectionsStyle.
''' </summary>
Module modCollectionsNavigation

    ''' <summary>Set collections style based on style group</summary>
    Friend Sub SetCollectionStyleOptions(ByVal sStyleGroup As String)

        ' Keys must match a listed string exactly. An unlisted key, or a listed key with an empty
        ' case, does no setup, but the style is still updated afterwards.
        Select Case sStyleGroup
            Case "Style"
                ' Both blocks are skipped while gbLoadStyle is True. Loading a style therefore
                ' keeps its stored name and does not ask for a shoulder length reset.
                If gbLoadStyle = False Then
                    gbResetShoulderLength = True
                End If

                If gbLoadStyle = False Then
                    udtStyle.StyleName = udtStyleText.UStyle
                End If

            ' Visual Basic cases do not fall through, so "DartsTab" does nothing here and does not
            ' run the "SleeveTab" code.
            Case "DartsTab"
            ' The component flag is set before the tab is enabled and the sleeve styles are
            ' filled. This case runs the same style setup as "SleeveStyle".
            Case "SleeveTab"
                'sets the style to the appropriate sleeve tab
                giComponentFlag = ENUM_COMPONENT_FLAG.SLEEVES 'This enable sleeves
                EnableCollectionsSleevesTab()
                SetCollectionsSleeveStyles()

            Case "CollarTab"
                'sets the style to the appropriate Collar tab
                giComponentFlag = ENUM_COMPONENT_FLAG.COLLARS 'Sets to collars tab
                EnableCollectionsCollarsTab()

            Case "PocketTab"
                'sets the style to the appropriate pocket tab. 
                giComponentFlag = ENUM_COMPONENT_FLAG.POCKETS 'Enables the pocket tab
                EnablePocketsTab()


            ' The details tab marks the general style component. Waist styles are enabled only for
            ' a sari; every other garment type gets no extra setup.
            Case "DetailsTab"
                giComponentFlag = ENUM_COMPONENT_FLAG.STYLE
                Select Case giGarmentType
                    Case ENUM_GARMENT_TYPE.SARI
                        EnableSariWaistStyles()
                End Select

            Case "SettingsTab"
                ' Only the component flag changes. No option list is refilled.
                giComponentFlag = ENUM_COMPONENT_FLAG.STYLE

            Case "BDarts"
                SetCollectionsBackDarts()

            Case "BodiceStyle"

            Case "BClosure"
                SetCollectionsBackClosureStyles()

            Case "BNeck"
                SetCollectionsBackNeckStyles()

            Case "BeltFront"
                SetCollectionsBeltStyles()

            Case "BWaistStyle"

            Case "CollarStyle"

            Case "DressSkirt"

            Case "UClosure"
                SetCollectionsFrontClosureStyles()

            Case "FDarts"
                SetCollectionsFrontDarts()

            Case "FNeck"
                SetCollectionsFrontNeckStyles()

            Case "HemSweep"

            Case "HemTreatment"
                CollectionsSetHemTreatmentOptions()

            Case "InsetPanel"

            ' "Length" is empty and does not fall into "LPocket", so only "LPocket" enables lower
            ' pockets.
            Case "Length"
            Case "LPocket"
                EnableLowerPockets()

            Case "SkirtWaist"

            Case "SleeveHemShape"
                SetCollectionsSleeveHemShape()

            Case "SleeveCuffs"
                SetSleeveCuffStyles()

            Case "SleeveLength"
                SetCollectionsSleeveLengthOptions()

            Case "SleeveStyle"
                SetCollectionsSleeveStyles()

            Case "SleeveSeam"
                SetCollectionsSleeveUnderarmStyles()

            Case "SleeveTreatment"
                SetCollectionsSleeveTreatments()

            Case "ULength"

            Case "WaistFit"
                ' Waist fit options are filled only for a men's shirt or shorts. Any other garment
                ' type goes straight to the style update.
                Select Case giGarmentType
                    Case ENUM_GARMENT_TYPE.SHIRT_MALE, ENUM_GARMENT_TYPE.SHORTS
                        SetCollectionsWaistFitOptions()
                End Select

        End Select

        'Update Collection Style
        UpdateCollectionsStyle()

    End Sub

    ''' <summary>Enable comboboxes based on style group</summary>
    Friend Sub EnableCollectionsSettingsByStyle(ByVal sStyleGroup As String)

        ' The keys are measurement and setting groups. Several empty cases, such as "CbDrop" and
        ' "SsDrop", accept the key without changing any combo.
        Select Case sStyleGroup
            'Bodice:
            Case "CbDrop"

            Case "CfDrop"

            Case "CbExtension"
                SetCollectionsComboCbExtension()

            Case "CfExtension"
                SetCollectionsComboCfExtension()

            Case "FNeckDepth"
                ' The notch depth changes only when the front neckline is a wide boat neck or a
                ' square neck. Any other neckline leaves the depth as it is.
                Select Case udtStyle.FNeckline

                    Case ENUM_FRONT_NECKS.BOAT_NECK_WIDE, ENUM_FRONT_NECKS.SQUARE_NECK
                        ChangeNotchDepth()
                End Select

            Case "FlapSize"
                SetCollectionsComboFlapSize()

            Case "Flare"
                SetCollectionsComboFlare()

            Case "FlareDepth"
                SetCollectionsComboFlareDepth()

            Case "HipDepth"
                SetCollectionsComboHipDepth()

            Case "ComboLength"
                SetComboGarmentLength()

            Case "LYokeDepth"
                SetCollectionsComboLYokeDepth()

            Case "NeckPoint"
                SetCollectionsComboNeckPoint()

            Case "NeckSplit"
                SetCollectionsComboNeckSplit()

            Case "NeckWidth"

                SetCollectionsComboNeckWidth()

            Case "PantYokeDepth"
                SetCollectionsComboPantsYokeDepth()

            Case "PktSize"
                SetCollectionsComboPocketSize()

            Case "RaiseWaist"
                SetCollectionsComboRaiseWaist()

            Case "RuffleWidth"

            Case "Seams"
                SetCollectionsComboSeamAllowance()

            Case "ShoulderHeight"
                SetCollectionsComboShoulderHeight()

            Case "ShoulderLength"
                SetCollectionsComboShoulderLength()

            Case "ShoulderPoint"
                SetCollectionsComboShoulderPoint()

            Case "SleeveLength"
                SetCollectionsComboSleeveLength()

            Case "SsDrop"

        End Select

        ' initialize Collection Style
        UpdateCollectionsStyle()

    End Sub

End Module
