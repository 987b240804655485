''' <summary>
''' Fills the two shared style records a new custom pattern starts from: udtStyle holds enum and
''' numeric choices, and udtStyleText holds the matching display strings.
''' CYVERASetInitialTopsOptions writes a full set of upper-garment defaults to both records, adds a
''' sheath length for coats, then calls CYVERASetUpperStyles. That routine overrides chosen fields
''' by the UStyle text and copies the torso dart counts into the waist dart counts for tops and
''' coats. CYVERASetInitialPantsOptions sets the lower-garment defaults and then overrides them by
''' the LStyle text. The routines read udtStyleText.UStyle, udtStyleText.LStyle and giGarmentType
''' but never set them, so callers must fill those first.
''' </summary>
Module modCYVERASetInitialDesignerOptions

    '--------------------------------------------------------------------------------------
    ' When the user created a custom pattern, we need to initialize all of the style options
    ' to their standard values.
    '--------------------------------------------------------------------------------------
    Friend Sub CYVERASetInitialTopsOptions()

        ' Enum defaults for upper garments, plus many skirt, pant and trim fields that share the
        ' same record. Fields this block does not touch keep their previous values, including
        ' NumFTorsoDarts, NumBTorsoDarts, the waist dart counts and SheathLenOption.
        With udtStyle
            .FNeckline = eFNeckline.Jewel
            .BNeckline = eBNeckline.Jewel
            .UClosure = eUClosure.SingleBreasted
            .BClosure = eBClosure.None
            .FDarts = eFDarts.None
            .BDarts = eBDarts.Shoulder
            .ULength = eULength.None
            .UYoke = eUYoke.None
            .LYoke = eLYoke.None
            ' The yoke seam and shape get values even though both yokes start as None, so turning
            ' a yoke on later already has a seam and shape to use.
            .YokeSeam = eYokeSeam.Armhole
            .YokeStyle = eYokeStyle.Straight
            .FYoke = False
            .BYoke = False
            .CollarStyleLine = eCollarStyleLine.Straight
            .CollarStyle = eCollarStyle.None
            .CollarRollType = eCollarRollType.Roll
            .ShawlType = eShawlType.Standard
            .NotchShape = eNotchShape.Straight
            .LapelStyle = eLapelStyle.Traditional
            .LapelShape = eLapelShape.Straight
            .Lining = eLining.FacingsOnly
            .CollarBand = False
            ' No sleeve is the starting style, but the sleeve length, cuff, hem and seam options
            ' still get defaults for any sleeve picked later.
            .SleeveStyle = eSleeveStyle.None
            .SleeveCuff = eSleeveCuff.None
            .SleevePlacket = eSleevePlacket.None
            .SleeveHemShape = eSleeveHemShape.Straight
            .SleeveGodetStyle = eSleeveGodetStyle.Triangle
            .SleevePleat = eSleevePleat.Vertical
            .SleeveSeam = eSleeveSeam.Tapered
            .RaglanStyle = eRaglanStyle.OnePiece
            .ArmholeType = eArmholeType.Set_In
            .SleeveLenOption = eSleeveLenOption.Wrist
            .PeplumStyle = ePeplumStyle.Straight
            .KimonoStyle = eKimonoStyle.Rounded
            .FDartShape = eFDartShape.Straight
            .BDartShape = eBDartShape.Straight
            .SkirtWrapShape = eSkirtWrapShape.Straight
            .MidriffStyle = eMidriffStyle.Straight
            .CbBackStyle = eCbBackStyle.Straight
            .Styleline = eStyleline.StraightCut
            .InsetPleats = eInsetPleats.SidePiece
            ' Skirt-related options are set here too, so a top pattern leaves the record with
            ' usable skirt values.
            .NumGores = eNumGores.Six
            .NumTiers = eNumTiers.Three
            .SkirtFlounce = eSkirtFlounce.Circular
            .StrapStyle = eStrapStyle.Straight
            .CasingStyle = eCasingStyle.Plain
            .LPocket = eLPocket.None
            .WaistFit = eWaistFit.Fitted
            .HemlineSweep = eHemlineSweep.Straight
            .HemlineTreatment = eHemlineTreatment.None
            .HemShape = eHemShape.Straight
            .GodetStyle = eGodetStyle.Triangle
            ' Every Boolean construction flag starts off. No text twin is written for these, and
            ' none for ArmholeType, Styleline, StrapStyle or CasingStyle.
            .FWaistPleats = False
            .BWaistPleats = False
            .BeltedFront = False
            .BeltedBack = False
            .CFBoxPleat = False
            .CbBoxPleat = False
            .SsBoxPleat = False
            .FKickPleat = False
            .BKickPleat = False
            .BeltLoops = False
            .SkortPanel = False
            .SleeveDetachable = False
            .SleeveGusset = False
            .PantGusset = False
            .KneePleat = False
            .ShoulderPlacket = False
        End With

        ' Display text for the same options, kept in step with the enum values above so that
        ' screens showing udtStyleText agree with udtStyle. A few text fields, such as
        ' FWaistStyle, BWaistStyle and the train entries, have no enum set in this routine.
        With udtStyleText
            .FNeckline = "Jewel"
            .BNeckline = "Jewel"
            .UClosure = "Single Breasted"
            .BClosure = "No Closure"
            .FDarts = "No Darts"
            .BDarts = "Shoulder"
            .FDartShape = "Straight"
            .BDartShape = "Straight"
            .CollarStyle = "No Collar"
            .CollarRollType = "Roll"
            .CollarStyleLine = "Straight"
            .ShawlType = "Standard"
            .NotchShape = "Straight"
            .LapelStyle = "Traditional"
            .LapelShape = "Straight"
            .Lining = "Facings Only"
            .SleeveStyle = "No Sleeve"
            .SleeveLenOption = "Wrist"
            .SleeveCuff = "No Cuff"
            .SleeveGodetStyle = "Triangle"
            .SleevePlacket = "No Placket"
            .SleeveHemShape = "Straight"
            .SleeveSeam = "Tapered"
            .SleevePleat = "Vertical"
            .RaglanStyle = "One Piece"
            .LPocket = "No Pocket"
            ' LStyle is the text that CYVERASetInitialPantsOptions branches on, so after this line
            ' that routine takes its "Classic" branch unless LStyle is changed in between. UStyle,
            ' which CYVERASetUpperStyles reads, is not set here.
            .LStyle = "Classic"
            .ULength = "No Waistline"
            .MidriffStyle = "Straight"
            .GodetStyle = "Triangle"
            .HemShape = "Straight"
            .WaistFit = "Fitted"
            .FWaistStyle = "Straight"
            .BWaistStyle = "Straight"
            .HemlineSweep = "Straight"
            .HemlineTreatment = "None"
            .PeplumStyle = "Straight"
            .KimonoStyle = "Rounded"
            .CbBackStyle = "Straight"
            .UYoke = "No Yoke"
            .LYoke = "Straight"
            .YokeSeam = "Armhole"
            .YokeStyle = "Straight"
            .TrainStyle = "No Train"
            .TrainWaist = "Fitted"
            .TrainHemline = "Straight"
            .SkirtWrapShape = "Straight"
            .InsetPleats = "Side Panel"
            .NumGores = "6 Gore"
            .NumTiers = "3 Tiers"
            .SkirtFlounce = "Circular"
        End With

        ' Only coats get a sheath length. For any other garment type, both SheathLenOption fields
        ' keep whatever they held before.
        Select Case giGarmentType
            Case eGarmentType.Coat
                With udtStyle
                    .SheathLenOption = eSheathLenOption.Short
                End With

                With udtStyleText
                    .SheathLenOption = "Short"
                End With
        End Select

        ' Must run after the defaults above so that style-specific values overwrite them, and so
        ' that the waist-dart copy at its end sees the final torso dart counts.
        Call CYVERASetUpperStyles()

    End Sub

    '--------------------------------------------------------------------------------------
    ' This routine refines the style options according to the chosen Tops category style
    '--------------------------------------------------------------------------------------
    Friend Sub CYVERASetUpperStyles()

        ' Styles are chosen by their display text, not by an enum, so each Case string must match
        ' the stored UStyle text exactly. A style that matches no Case keeps every default set by
        ' CYVERASetInitialTopsOptions.
        Select Case udtStyleText.UStyle
            ' The closure becomes a button placket and both dart types are cleared, because the
            ' back darts would otherwise stay at the default Shoulder.
            Case "Dress Shirt"
                'Hidden buttonplacket
                With udtStyle
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .UClosure = eUClosure.ButtonPlacket
                End With

                With udtStyleText
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                    .UClosure = "Button Placket"
                End With

            Case "Classic Vest", "Box", "Formal Vest"
                '--Initially, 0 torso darts
                With udtStyle
                    ' The torso dart counts are not reset in CYVERASetInitialTopsOptions. Styles that
                    ' don't zero them keep whatever count was already stored, and that count is
                    ' then copied to the waist darts.
                    .NumFTorsoDarts = 0
                    .NumBTorsoDarts = 0
                End With

            ' Only the enum changes. No ArmholeType text is kept, so udtStyleText is untouched.
            Case "Banded Tank"
                'Sets armhole type
                udtStyle.ArmholeType = eArmholeType.Mod_T_Round

            ' A V-shaped center hem replaces the default straight hem. Darts keep their defaults:
            ' no front darts and shoulder back darts.
            Case "Weskit"
                With udtStyle
                    .HemShape = eHemShape.VCenter
                End With
                With udtStyleText
                    .HemShape = "V-Center"
                End With

            ' The straight sleeve replaces the default of no sleeve. Torso dart counts are not
            ' zeroed here, so the prior stored counts flow into the waist darts below.
            Case "Casual Shirt", "Casual"
                With udtStyle
                    .SleeveStyle = eSleeveStyle.Straight
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                End With
                With udtStyleText
                    .SleeveStyle = "Straight"
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' These styles match a Case but change nothing, so they end up with the same values as
            ' an unmatched style.
            Case "Peplum", "Tail Coat"

            ' Loose styles are the only group here that also makes the waist unfitted while
            ' zeroing the torso darts.
            Case "Oversized Shirt", "Oversized", "Caftan"
                With udtStyle
                    .SleeveStyle = eSleeveStyle.Straight
                    .WaistFit = eWaistFit.Unfitted
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0
                    .NumBTorsoDarts = 0
                End With
                With udtStyleText
                    .SleeveStyle = "Straight"
                    .WaistFit = "Unfitted"
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' The dolman sleeve style is set along with clearing both dart types. ArmholeType
            ' stays at the default Set_In.
            Case "Dolman"
                With udtStyle
                    .SleeveStyle = eSleeveStyle.Dolman
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                End With
                With udtStyleText
                    .SleeveStyle = "Dolman"
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' Only the back darts are cleared. The front darts are already None from the defaults,
            ' so a raglan top ends with no darts either way.
            Case "Raglan"
                With udtStyle
                    .SleeveStyle = eSleeveStyle.Raglan
                    .BDarts = eBDarts.None
                End With
                With udtStyleText
                    .SleeveStyle = "Raglan"
                    .BDarts = "No Darts"
                End With

            Case "Kimono"
                With udtStyle
                    .SleeveStyle = eSleeveStyle.Kimono
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                End With
                With udtStyleText
                    .SleeveStyle = "Kimono"
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' Only the front darts are named here. The back darts stay at the default Shoulder, so
            ' this style keeps back darts while the waist becomes unfitted.
            Case "Side Placket"
                With udtStyle
                    .WaistFit = eWaistFit.Unfitted
                    .FDarts = eFDarts.None
                End With
                With udtStyleText
                    .WaistFit = "Unfitted"
                    .FDarts = "No Darts"
                End With

            ' The trench coat flares the hemline and removes all darts. On a coat it also keeps
            ' the Short sheath length set before this call.
            Case "Trench Coat"
                With udtStyle
                    .HemlineSweep = eHemlineSweep.Flared
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0   '*** AUG 8, 2016 - Trench had too many default torso darts
                    .NumBTorsoDarts = 0
                End With
                With udtStyleText
                    .HemlineSweep = "Flared"
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' With both torso counts at zero, the copy below also leaves a tank with zero front
            ' and zero back waist darts.
            Case "Tank"
                With udtStyle
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0
                    .NumBTorsoDarts = 0
                End With
                With udtStyleText
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' These styles lose the closure but keep the default dart choices: no front darts and
            ' shoulder back darts.
            Case "Bolero Vest", "Bib Top", "Bolero"
                With udtStyle
                    .UClosure = eUClosure.None
                    .NumFTorsoDarts = 0
                    .NumBTorsoDarts = 0
                End With
                With udtStyleText
                    .UClosure = "No Closure"
                End With

            ' The dart types are cleared but the torso counts are not, so the stored counts still
            ' carry into the waist darts below.
            Case "Jeans"
                With udtStyle
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                End With
                With udtStyleText
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' The poncho clears the closure, the dart types and the torso counts together. The
            ' back closure is already None from the defaults.
            Case "Poncho"
                With udtStyle
                    .UClosure = eUClosure.None
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0
                    .NumBTorsoDarts = 0
                End With
                With udtStyleText
                    .UClosure = "No Closure"
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' This group shares one dart-free setup and keeps the default closure and sleeve.
            Case "Overalls", "Coveralls", "Cape", "Panel"
                With udtStyle
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0
                    .NumBTorsoDarts = 0
                End With
                With udtStyleText
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                End With

            ' The only branch that changes both ArmholeType and the sleeve style. Closures on both
            ' sides are removed. The text record gets the sleeve name, but ArmholeType has no text
            ' twin.
            Case "Hooded Wrap"
                With udtStyle
                    .ArmholeType = eArmholeType.KibaHole '*** Aug 3, 2016 - Added to get true kimono-inspired style
                    .SleeveStyle = eSleeveStyle.Kimono
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0  '*** AUG 8, 2016 - Hooded Wrap had too many default torso darts
                    .NumBTorsoDarts = 0
                    .UClosure = eUClosure.None
                    .BClosure = eBClosure.None
                End With
                With udtStyleText
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                    .UClosure = "No Closure"
                    .BClosure = "No Closure"
                    .SleeveStyle = "Kimono"
                End With

            ' Same as Hooded Wrap except that the armhole and sleeve keep their defaults.
            Case "Hoodie", "Wrap Shirt", "Leotard", "Bodysuit"
                With udtStyle
                    .FDarts = eFDarts.None
                    .BDarts = eBDarts.None
                    .NumFTorsoDarts = 0 '*** AUG 8, 2016 - Leo/bodysuit had too many default torso darts
                    .NumBTorsoDarts = 0
                    .UClosure = eUClosure.None
                    .BClosure = eBClosure.None
                End With

                With udtStyleText
                    .FDarts = "No Darts"
                    .BDarts = "No Darts"
                    .UClosure = "No Closure"
                    .BClosure = "No Closure"
                End With

        End Select

        '--Sets BodiceWaistTorsoPiece etc to match in shirts for uniformity based on new front and back torso piece names.
        Select Case giGarmentType
            ' Example: after "Tank" both torso counts are 0, so both waist counts become 0. After
            ' "Dress Shirt" a stored front torso count of 2 is left alone and copied, giving 2
            ' front waist darts. Other garment types keep their waist counts unchanged.
            Case eGarmentType.Top, eGarmentType.Coat
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
        End Select

    End Sub


    '--------------------------------------------------------------------------------------
    ' When the user created a custom pattern, we need to initialize all of the style options
    ' to their standard values.
    '--------------------------------------------------------------------------------------
    Friend Sub CYVERASetInitialPantsOptions()

        ' Each enum in udtStyle is set together with its udtStyleText string. This routine sets
        ' only lower-garment fields and the shared WaistFit, so top-related fields are left as
        ' they were.
        With udtStyle
            'Waistline
            .LWaist = eLWaist.Waistband
            ' The text field is named LWaistline while its enum is LWaist, so searches for one
            ' name miss the other.
            udtStyleText.LWaistline = "Waistband"

            'Closure
            .LClosure = eLClosure.BackZipper
            udtStyleText.LClosure = "Back Zipper"

            'Darts
            .LDarts = 1
            udtStyleText.LDarts = "Darts"
            ' One front and one back waist dart is the starting point. Several styles below lower
            ' one or both counts to zero.
            .NumFWaistDarts = 1
            .NumBWaistDarts = 1

            'Leg style
            .PantLegStyle = eLegStyle.SlimCut
            udtStyleText.PantLegStyle = "Slim Cut"

            'Pant len option
            .PantLenOption = ePantLenOption.Pant
            udtStyleText.PantLenOption = "Pant"

            'Hemline
            .PantsHemline = eLPHemline.None
            udtStyleText.PantsHemline = "None"
            .WaistFit = eWaistFit.Fitted
            udtStyleText.WaistFit = "Fitted"

            '--ADDED Aug 10, 2016 We used to require you to add a crotch cut.
            .CrotchCut = eCrotchCut.SlackCut
            udtStyleText.CrotchCut = "Slack Cut"

        End With

        '--Sets the body style options
        Select Case udtStyleText.LStyle
            Case "Classic"
                ' This writes to udtCount, a different record from udtStyle. No other branch sets
                ' or clears this flag, so it keeps any earlier value for the other styles.
                udtCount.LDarts = True

            ' The front waist dart is dropped and the back waist dart is kept, giving front 0 and
            ' back 1.
            Case "Classic Jeans"
                udtStyle.NumFWaistDarts = 0
                udtStyle.NumBWaistDarts = 1

            ' This sets the same front count the defaults already give, so no front waist dart
            ' value changes.
            Case "Hip Huggers"
                udtStyle.NumFWaistDarts = 1

            ' This repeats the Pant length already set above, so the Convertible style leaves the
            ' defaults as they are.
            Case "Convertible"
                udtStyle.PantLenOption = ePantLenOption.Pant
                udtStyleText.PantLenOption = "Pant"

            ' Elastic pull-on styles: no closure, a full elastic waist, an unfitted waist and a
            ' straight leg. Waist darts keep the default of one front and one back.
            Case "Sweat Pants", "Panel", "Work Out", "Side Placket"
                'No zipper closure, elastic fullfit:
                udtStyle.LClosure = eLClosure.None
                udtStyleText.LClosure = "No Closure"

                udtStyle.LWaist = eLWaist.FullElastic
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = eWaistFit.Unfitted
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.PantLegStyle = eLegStyle.Straight
                udtStyleText.PantLegStyle = "Straight"

            ' Same waist and closure changes as the pull-on group, but the leg stays Slim Cut.
            Case "Stretch Yoke"
                'Set elastic waist, no closure:
                udtStyle.LClosure = eLClosure.None
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = eLWaist.FullElastic
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = eWaistFit.Unfitted
                udtStyleText.WaistFit = "Unfitted"

            ' Only the leg style changes. Waistband, back zipper and darts stay at their defaults.
            Case "No Sideseam"
                'Tapered leg style:
                udtStyle.PantLegStyle = eLegStyle.Tapered
                udtStyleText.PantLegStyle = "Tapered"

            ' The front waist dart and the closure are removed, but the waistband stays, so the
            ' result is front 0, back 1 and no zipper.
            Case "Sailor"
                udtStyle.NumFWaistDarts = 0

                udtStyle.LClosure = eLClosure.None
                udtStyleText.LClosure = "No Closure"

            ' Close-fitting styles drop both waist darts and the closure and use a full elastic
            ' waist, while the leg stays at the default Slim Cut.
            Case "Tights", "Running Shorts", "Boxers", "Bikini Briefs"
                'No waist darts, fullelastic, no closure
                udtStyle.NumFWaistDarts = 0
                udtStyle.NumBWaistDarts = 0

                udtStyle.LClosure = eLClosure.None
                udtStyleText.LClosure = "No Closure"

                udtStyle.LWaist = eLWaist.FullElastic
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = eWaistFit.Unfitted
                udtStyleText.WaistFit = "Unfitted"

        End Select

    End Sub

End Module
