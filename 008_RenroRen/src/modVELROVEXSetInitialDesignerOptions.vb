''' <summary>
''' Seeds the shared udtStyle, udtStyleText and udtCount structures with starting designer choices
''' for tops, pants and skirts, keyed by the garment type in giGarmentType and the chosen style
''' name. For tops, VELROVEXSetInitialTopsOptions writes a full baseline and then calls
''' VELROVEXSetUpperStyles. That routine overwrites only the fields that differ for the style named
''' in udtStyleText.UStyle, so that name has to be in place before the call. VELROVEXSetUpperStyles
''' ends by copying torso dart counts into waist dart counts for garment types 2, 4 and 7. The pants
''' and skirt routines follow the same pattern: fixed defaults, then a Select on the
''' udtStyleText.LStyle label.
''' </summary>
Module modVELROVEXSetInitialDesignerOptions

#Region "***** For VELROVEX *****"

    ''' <summary>
    ''' Resets every top option to a baseline code and label, then calls VELROVEXSetUpperStyles so the
    ''' per-style overrides land on top of these defaults. Each udtStyle code that has a
    ''' udtStyleText label is set separately from it, so a change to one needs the same change to
    ''' the other.
    ''' </summary>
    Friend Sub VELROVEXSetInitialTopsOptions()

        ' Garment type 3 starts at ULength 1 and every other type at 0. The Strapless case in
        ' VELROVEXSetUpperStyles relies on this 0 to move bridal tops (type 5) to waist length.
        If giGarmentType = 3 Then

            udtStyle.ULength = 1

        Else

            udtStyle.ULength = 0

        End If
        ' Both necklines start at code 1, paired with the Jewel labels set further down. Styles
        ' such as Strapped, Belted and Corset 5 later change both the code and the label.
        udtStyle.FNeckline = 1
        udtStyle.BNeckline = 1

        ' The front closure starts as single breasted and the back as none. Many style cases in
        ' VELROVEXSetUpperStyles swap these, usually to no front closure (0) plus a back zipper
        ' (BClosure 1).
        udtStyle.UClosure = 1
        udtStyleText.UClosure = "Single Breasted"
        udtStyle.BClosure = 0
        udtStyleText.BClosure = "No Closure"
        udtStyle.FDarts = 1
        udtStyle.BDarts = 1
        udtStyle.FWaistStyle = 1
        udtStyle.BWaistStyle = 1

        ' UYoke starts at 0 with the No Yoke label. LYoke, YokeSeam and YokeStyle get code 1, so a
        ' yoke chosen later already has a seam and a shape. The Yoked case turns FYoke and BYoke
        ' on and writes 1 to the seam and style again.
        udtStyle.UYoke = 0
        udtStyle.LYoke = 1
        udtStyle.YokeSeam = 1
        udtStyle.YokeStyle = 1

        udtStyle.FYoke = False
        udtStyle.BYoke = False

        'NOTE: collar = YES for high necklines
        udtStyle.CollarStyleLine = 1 'straight
        ' Only CollarStyle starts at 0. The roll, shawl, notch and lapel fields hold non-zero
        ' codes, so they already describe a shape if a collar is picked later.
        udtStyle.CollarStyle = 0 'No collar
        udtStyle.CollarRollType = 3 'flat
        udtStyle.ShawlType = 1 'Standard
        udtStyle.NotchShape = 1 'standard
        udtStyle.LapelStyle = 1 'Traditional
        udtStyle.LapelShape = 1 'standard
        
        udtStyle.Lining = 1 'Facings only

        udtStyle.CollarBand = False
        ' Sleeve, cuff and placket start at 0, meaning none. The sleeve shape fields below start
        ' at 1, so a sleeve chosen later already has a hem, pleat, seam and raglan shape without
        ' further setup.
        udtStyle.SleeveStyle = 0 'no sleeves
        udtStyle.SleeveCuff = 0 'None
        udtStyle.SleevePlacket = 0 'None
        udtStyle.SleeveHemShape = 1 'straight
        udtStyle.SleeveGodetStyle = 1 'triangle
        udtStyle.SleevePleat = 1 'vertical
        udtStyle.SleeveSeam = 1 'at side
        udtStyle.RaglanStyle = 1 'standard
        udtStyle.ArmholeType = 1
        udtStyle.SleeveLenOption = 4 'wrist
        udtStyle.PeplumStyle = 1
        udtStyle.KimonoStyle = 1
        ' The dart shapes use 0 for straight, unlike most shape fields here, where straight is 1.
        ' The labels set below for both read Straight.
        udtStyle.FDartShape = 0 'straight
        udtStyle.BDartShape = 0 'straight
        udtStyle.SkirtWrapShape = 1
        udtStyle.MidriffStyle = 1
        udtStyle.CbBackStyle = 1 'regular style
        udtStyle.Styleline = 1

        ' Skirt, hem, train and pleat fields are reset by the tops routine too, so every call
        ' starts the lower garment from the same state. VELROVEXSetInitialSkirtOptions writes
        ' several of them again (HemlineSweep, HemShape, HemlineTreatment, SkirtWrapShape,
        ' TrainStyle) for skirts.
        udtStyle.InsetPleats = 1
        udtStyle.NumGores = 1
        udtStyle.NumTiers = 1
        udtStyle.SkirtFlounce = 1 'Circular
        udtStyle.StrapStyle = 1
        udtStyle.CasingStyle = 1
        udtStyle.LPocket = 0
        udtStyle.WaistFit = 1
        udtStyle.HemlineSweep = 1
        udtStyle.HemlineTreatment = 0
        udtStyle.HemShape = 1
        udtStyle.GodetStyle = 1
        ' Every Boolean feature from here through ShoulderPlacket starts False. Each pleat, belt,
        ' loop, gusset or placket must be switched on explicitly later, and the only one
        ' VELROVEXSetUpperStyles turns on is the yoke pair in the Yoked case.
        udtStyle.FWaistPleats = False
        udtStyle.BWaistPleats = False
        udtStyle.BeltedFront = False
        udtStyle.BeltedBack = False
        udtStyle.CFBoxPleat = False
        udtStyle.CbBoxPleat = False
        udtStyle.SsBoxPleat = False
        udtStyle.FKickPleat = False
        udtStyle.BKickPleat = False
        udtStyle.BeltLoops = False
        udtStyle.SkortPanel = False
        ' The train is off (0, No Train), but its hemline and waist already hold code 1. Turning a
        ' train on later therefore yields a straight, fitted train without setting those two
        ' fields.
        udtStyle.TrainStyle = 0
        udtStyle.TrainHemline = 1
        udtStyle.TrainWaist = 1 'Fitted
        udtStyle.SleeveDetachable = False
        udtStyle.SleeveGusset = False
        udtStyle.PantGusset = False
        udtStyle.KneePleat = False
        udtStyle.ShoulderPlacket = False

        ' The labels from here down give text for codes set above. VELROVEXSetUpperStyles changes
        ' code and label in pairs for most of the fields it touches, though a few cases, such as
        ' Victorian, Twist and Hooded Wrap, write some codes without their labels.
        udtStyleText.FNeckline = "Jewel"
        udtStyleText.BNeckline = "Jewel"
        udtStyleText.FDarts = "Side"
        udtStyleText.BDarts = "Shoulder"
        udtStyleText.FDartShape = "Straight"
        udtStyleText.BDartShape = "Straight"
        udtStyleText.CollarStyle = "No Collar"
        udtStyleText.CollarRollType = "Roll"
        udtStyleText.CollarStyleLine = "Straight"
        udtStyleText.ShawlType = "Standard"
        udtStyleText.NotchShape = "Straight"
        udtStyleText.LapelStyle = "Traditional"
        udtStyleText.LapelShape = "Straight"
        udtStyleText.Lining = "Facings Only"
        udtStyleText.SleeveStyle = "No Sleeve"
        udtStyleText.SleeveLenOption = "Wrist"
        udtStyleText.SleeveCuff = "No Cuff"
        udtStyleText.SleeveGodetStyle = "Triangle"
        udtStyleText.SleevePlacket = "No Placket"
        udtStyleText.SleeveHemShape = "Straight"
        udtStyleText.SleeveSeam = "Tapered"
        udtStyleText.SleevePleat = "Vertical"
        udtStyleText.RaglanStyle = "One Piece"
        udtStyleText.LPocket = "No Pocket"
        ' Only the LStyle label is set here, not udtStyle.LStyle. The pants and skirt routines
        ' branch on this label, so after this routine the pants routine takes its Classic branch
        ' and the skirt routine leaves a non-zero LStyle code paired with the Classic text.
        udtStyleText.LStyle = "Classic"
        udtStyleText.ULength = "Waist Length"
        udtStyleText.MidriffStyle = "Straight"
        udtStyleText.GodetStyle = "Triangle"
        udtStyleText.HemShape = "Straight"
        udtStyleText.WaistFit = "Fitted"
        udtStyleText.FWaistStyle = "Straight"
        udtStyleText.BWaistStyle = "Straight"
        udtStyleText.HemlineSweep = "Straight"
        udtStyleText.HemlineTreatment = "None"
        udtStyleText.PeplumStyle = "Straight"
        udtStyleText.KimonoStyle = "Rounded"
        udtStyleText.CbBackStyle = "Straight"
        udtStyleText.UYoke = "No Yoke"
        udtStyleText.LYoke = "Straight"
        udtStyleText.YokeSeam = "Armhole"
        udtStyleText.YokeStyle = "Straight"
        udtStyleText.TrainStyle = "No Train"
        udtStyleText.TrainWaist = "Fitted"
        udtStyleText.TrainHemline = "Straight"
        udtStyleText.SkirtWrapShape = "Straight"
        udtStyleText.InsetPleats = "Side Panel"
        udtStyleText.NumGores = "6 Gore"
        udtStyleText.NumTiers = "3 Tiers"
        udtStyleText.SkirtFlounce = "Circular"


        'NOTE: The sheat/sheath length options are different than the length options for the other gmt type Sheath
        'therefore udtStyleText.SheathLenOption is reset here
        Select Case giGarmentType
          ' Only garment types 4 and 7 get a sheath length here; any other type keeps whatever
          ' SheathLenOption held before. For example, type 7 starts at 3 (Knee), and a Chemise
          ' style then moves it to 6 (Floor) in VELROVEXSetUpperStyles.
          Case 4 'BRITELOR 4 - designer apparel
            udtStyle.SheathLenOption = 1
            udtStyleText.SheathLenOption = "Short"
          Case 7 'BRITELOR 7 - couture
            udtStyle.SheathLenOption = 3
            udtStyleText.SheathLenOption = "Knee"
        End Select

        ' Nothing in this routine touches udtStyle after this call. The caller therefore sees the
        ' style overrides and the final waist dart copy done by VELROVEXSetUpperStyles.
        VELROVEXSetUpperStyles()

    End Sub

    ''' <summary>
    ''' Works in three passes: first it sets udtCount flags by garment type, then it rewrites the
    ''' fields that differ for the style named in udtStyleText.UStyle, and last it copies torso dart
    ''' counts into waist dart counts. A UStyle matching no case changes nothing in the middle pass.
    ''' Called on its own, it builds on whatever udtStyle already holds.
    ''' </summary>
    Friend Sub VELROVEXSetUpperStyles()

        ' Types 2 and 4 turn the TrainStyle count flag off and type 3 turns it on. Type 7 calls
        ' VELROVEXLoadSheathOptionCounts instead, and any other type leaves udtCount as it was. A
        ' style case below can still change these flags afterwards.
        Select Case giGarmentType

          Case 2, 4 'BRITELOR 2 - Craft, BRITELOR 4 - designer apparel
            udtCount.TrainStyle = False

          Case 7 ' BRITELOR 7 - couture
            VELROVEXLoadSheathOptionCounts()

          Case 3 'BRITELOR 3 - specialized attire
            udtCount.TrainStyle = True

        End Select


        ' The match is on the label text, not on a code. A UStyle string that matches no case
        ' exactly skips every override and keeps the defaults.
        Select Case udtStyleText.UStyle

          Case "Asian"

            ' Styles that drop the front closure mostly move the opening to a back zipper
            ' (BClosure 1), as here. Belted, Shrug, Hooded Wrap, Kimono Robe, Chemise, the Hoodie
            ' group and Scarf Wrap instead set both closures to 0.
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"

            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"

          Case "Dress Shirt"

            ' Shirts drop both bodice darts and use closure code 8, a button placket, in place of
            ' the single-breasted default.
            udtStyle.FDarts = 0 'no front darts
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0 'no back darts
            udtStyleText.BDarts = "No Darts"
            udtStyle.UClosure = 8 'button placket
            udtStyleText.UClosure = "Button Placket"

          ' Only the torso dart counts change. NumFTorsoDarts and NumBTorsoDarts are never set by
          ' VELROVEXSetInitialTopsOptions, so a style that leaves them alone keeps whatever count
          ' was there before, and the final pass copies that count into the waist darts.
          Case "Classic Vest", "Pinafore Vest", "Box"

            ' no waist darts
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Yoked"

            udtStyle.FYoke = True
            udtStyle.BYoke = True
            udtStyle.YokeSeam = 1 'Armscye
            udtStyleText.YokeSeam = "Armscye"
            udtStyle.YokeStyle = 1 'straight
            udtStyleText.YokeStyle = "Straight"

          Case "Yoked Swing"

            ' Unlike Yoked, this case does not switch FYoke or BYoke on, so they stay False from
            ' the defaults. Only the yoke shape, the front dart position and the hem sweep change.
            udtStyle.YokeStyle = 2 'curved
            udtStyleText.YokeStyle = "Curved"
            udtStyle.FDarts = 4 'shoulder
            udtStyleText.FDarts = "Shoulder"
            udtStyle.HemlineSweep = 2 'flared
            udtStyleText.HemlineSweep = "Flared"

          Case "Crop Top", "Cropped", "Tie Front"

            ' WaistFit 2 (Unfitted) replaces the fitted default here and in the Oversized, Peasant
            ' and Side Placket cases. These tops also lose their torso darts.
            udtStyle.WaistFit = 2
            udtStyleText.WaistFit = "Unfitted"
            ' no waist darts
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Weskit"

            udtStyle.HemShape = 4 ' v-center
            udtStyleText.HemShape = "V-Center"

          Case "Casual Shirt", "Casual"

            udtStyle.FDarts = 0 'no front darts
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0 'no back darts
            udtStyleText.BDarts = "No Darts"

          Case "Oversized Shirt", "Oversized", "Caftan"

            udtStyle.WaistFit = 2
            udtStyleText.WaistFit = "Unfitted"

            udtStyle.FDarts = 0 'no front darts
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0 'no back darts
            udtStyleText.BDarts = "No Darts"

            ' no darts
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Swing", "Tent" 'Swing

            udtStyle.FDarts = 11 'blouson
            udtStyleText.FDarts = "Blouson"

            udtStyle.HemlineSweep = 2 'flared
            udtStyleText.HemlineSweep = "Flared"

          Case "Peasant"

            ' Sleeve codes used in this routine are 24 peasant, 22 dolman, 21 raglan, 23 kimono
            ' and 1 facing for sleeveless styles. Each replaces the default 0, meaning no sleeves.
            udtStyle.SleeveStyle = 24 'peasant
            udtStyleText.SleeveStyle = "Peasant"
            udtStyle.WaistFit = 2 'unfitted
            udtStyleText.WaistFit = "Unfitted"

          Case "Dolman"

            udtStyle.SleeveStyle = 22 'dolman
            udtStyleText.SleeveStyle = "Dolman"
            ' no darts
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          Case "Raglan"

            udtStyle.SleeveStyle = 21 'raglan
            udtStyleText.SleeveStyle = "Raglan"

            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          Case "Kimono"

            udtStyle.SleeveStyle = 23 'Kimono
            udtStyleText.SleeveStyle = "Kimono"
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          Case "Tie Top"

            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          Case "Jumper", "Sleeveless"

            udtStyle.SleeveStyle = 1
            udtStyleText.SleeveStyle = "Facing"
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          Case "Side Placket"

            udtStyle.WaistFit = 2 'unfitted
            udtStyleText.WaistFit = "Unfitted"
            ' Only the front darts are removed; the back darts keep the default code 1 and the
            ' Shoulder label.
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            'no back darts

          Case "Bustier"

            ' VELROVEXSetInitialTopsOptions already sets Styleline to 1. This guard only acts when this
            ' routine is called with Styleline still 0.
            If udtStyle.Styleline = 0 Then
                udtStyle.Styleline = 1 'A
            End If

            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"

          Case "Strapless"
            Select Case giGarmentType
              Case 5 'BRITELOR 5 - Bridal
                ' After the tops defaults, a type 5 garment arrives here with ULength 0, so it is
                ' raised to 1. A non-zero ULength set beforehand is left alone, and other garment
                ' types are not touched.
                If udtStyle.ULength = 0 Then
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                End If
              Case Else

            End Select

            ' With garment type 2, 4 or 7, these torso counts of 1 become waist dart counts of 1
            ' in the final pass.
            udtStyle.NumFTorsoDarts = 1 'default to darts extending to center front
            udtStyle.FDarts = 8 'shoulder princess dart
            udtStyleText.FDarts = "Shoulder Princess"

            udtStyle.NumBTorsoDarts = 1 'default to center back dart
            udtStyle.BDarts = 5 'Shoulder Princess
            udtStyleText.BDarts = "Shoulder Princess"

          Case "Strapped", "Off Shoulder"

            udtStyle.FNeckline = 2 'scoop
            udtStyleText.FNeckline = "Scoop"
            udtStyle.BNeckline = 2 'scoop
            udtStyleText.BNeckline = "Scoop"

            ' no back darts
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          Case "Belted"

            udtStyle.FNeckline = 3 'straight vee
            udtStyleText.FNeckline = "Straight Vee"

            udtStyle.HemlineSweep = 2 'flared
            udtStyleText.HemlineSweep = "Flared"

            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'no closure
            udtStyleText.BClosure = "No Closure"

            ' NO WAIST DARTS
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Twist"

            udtStyle.FDarts = 7
            udtStyle.FNeckline = 3 'straight vee
            udtStyleText.FNeckline = "Straight Vee"
            udtStyle.BNeckline = 1 'jewel
            udtStyleText.BNeckline = "Jewel"
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"

          Case "Trench Coat"

            udtStyle.HemlineSweep = 2 'flared
            udtStyleText.HemlineSweep = "Flared"
            'no darts
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            'no waist darts - filename already set to no waist dart file
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Tank"

            udtStyle.FDarts = 0 'no darts
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0 'no darts
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0 'no waist darts
            udtStyle.NumBTorsoDarts = 0 'no waist darts

          Case "Criss Cross", "Inset Yoke", "Mock Wrap"

            udtStyle.FDarts = 0 'no darts
            udtStyleText.FDarts = "No Darts"
            udtStyle.UClosure = 0 'No closure
            udtStyleText.UClosure = "No Closure"

          Case "Halter"

            udtStyle.BDarts = 0 'no darts
            udtStyleText.BDarts = "No Darts"
            'waist darts needs different front lower slopers
          Case "Sundress"
            udtStyle.FNeckline = 3 'Straight Vee
            udtStyleText.FNeckline = "Straight Vee"
            udtStyle.BDarts = 0 'no darts
            udtStyleText.BDarts = "No Darts"

          Case "Victorian"

            udtStyle.FNeckline = 31 'hermione
            udtStyle.BNeckline = 12 'victorial
            udtStyle.FDarts = 12 'peaked
            udtStyle.BDarts = 7 'straight
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"
            udtStyle.NumFTorsoDarts = 1
            udtStyle.NumBTorsoDarts = 1

          Case "Corset 1", "Corset 2", "Corset 4", "Corset 6"

            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"

          Case "Corset 3"

            udtStyle.FNeckline = 1 'jewel neckline with lacing
            udtStyleText.FNeckline = "Jewel"
            udtStyle.BNeckline = 6 'Square neckline with lacing
            udtStyleText.BNeckline = "Square"
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"
            udtStyle.FDarts = 0 'no darts
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0 'no darts
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Corset 5"

            udtStyleText.FNeckline = "Scoop"
            udtStyle.FNeckline = 2 'scoop
            udtStyleText.BNeckline = "Scoop"
            udtStyle.BNeckline = 2 'scoop
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Shrug", "Bolero Vest", "Bib Top", "Bolero"

            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'No Closure 
            udtStyleText.BClosure = "No Closure"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Waistband"

            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 1 'zipper
            udtStyleText.BClosure = "Back Zipper"

          Case "Jeans"

            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"

          ' All cape, poncho and overall styles drop every dart, both bodice darts and torso
          ' darts. Their closures keep whatever the defaults or earlier code set.
          Case "Poncho", "Evening Cloak", "Wench Cape", "Overalls", "Coveralls", "Cape", "Panel", "Swing Cape", "Capelet"

            'NOTE: Cape options are based on the collar style

            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

          Case "Hooded Wrap"

            udtStyle.ArmholeType = 8 'no scye
            udtStyle.SleeveStyle = 23 'kimono
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'No Closure
            udtStyleText.BClosure = "No Closure"

          Case "Kimono Robe"

            ' This overrides the garment-type pass above. For a type 3 garment the TrainStyle
            ' count flag is first set True, then set False here for a Kimono Robe.
            udtCount.TrainStyle = False

            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'No Closure
            udtStyleText.BClosure = "No Closure"

          Case "Chemise"

            ' The sheath length is fixed at 6 (Floor), and its count flag is turned off. For type
            ' 7 this runs after VELROVEXLoadSheathOptionCounts in the first pass, so this False is
            ' the value left in udtCount.
            udtCount.SheathLenOption = False

            udtStyle.SheathLenOption = 6 ' floor length
            udtStyleText.SheathLenOption = "Floor"

            'NO Darts
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'no closure
            udtStyleText.BClosure = "No Closure"

          Case "Hoodie", "Wrap", "Bias Cut Slip", "Crossover Wrap", "Layered Cape",
               "Deco Cape", "Pleated Capelet", "Petal Capelet"

            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'No Closure
            udtStyleText.BClosure = "No Closure"

          ' These styles are matched on purpose but change nothing, so they keep the tops defaults
          ' exactly like an unmatched name.
          Case "Peplum", "Tail Coat"

          Case "Scarf Wrap"

            udtStyle.UClosure = 0 'no closure
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0 'No Closure
            udtStyleText.BClosure = "No Closure"

        End Select


        ' Example: a Tank in type 4 sets both torso counts to 0, so both waist dart counts become
        ' 0, while Strapless gives 1 and 1. Any other garment type leaves the waist dart counts
        ' untouched.
        Select Case giGarmentType

          Case 2, 4, 7 ' BRITELOR 2 - Craft, BRITELOR 4 - designer apparel,  BRITELOR 7 - couture

            ' for bodices, NumFWaistDarts = NumFTorsoDarts
            ' for bodices, NumBWaistDarts = NumBTorsoDarts
            udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
            udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

        End Select

    End Sub

    ''' <summary>
    ''' Writes fixed pants defaults, then adjusts them by the udtStyleText.LStyle label; an
    ''' unmatched label keeps the defaults. It does not call VELROVEXSetUpperStyles. Besides the
    ''' pants fields, it also resets WaistFit, SkortPanel and SkirtWrapShape.
    ''' </summary>
    Friend Sub VELROVEXSetInitialPantsOptions()

        ' set these 3 since skirts and tops must default to no closure
        udtStyle.LWaist = 1
        udtStyleText.LWaistline = "Waistband"
        ' Code 4 is the zipper closure, paired with the Back Zipper label. Several styles below
        ' replace it with 0, meaning no closure.
        udtStyle.LClosure = 4 'zipper
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.LDarts = 1 'Fitted with darts
        udtStyleText.LDarts = "Darts"

        ' Both waist dart counts start at 1, and some styles below lower the front one to 0. For
        ' example, Classic Jeans ends with 0 front and 1 back, and Sailor ends with 0 front and 1
        ' back with no closure.
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1

        udtStyle.PantLegStyle = 1 'slim cut
        udtStyleText.PantLegStyle = "Slim Cut"
        udtStyle.PantLenOption = 5 ' full length
        udtStyleText.PantLenOption = "Pant"
        udtStyle.PantsHemline = 0 'none
        udtStyleText.PantsHemline = "None"
        udtStyle.WaistFit = 1 'fitted
        udtStyleText.WaistFit = "Fitted"
        udtStyle.CrotchCut = 1 'slack cut
        udtStyleText.CrotchCut = "Slack Cut"
        udtStyle.SkortPanel = False

        udtStyle.SkirtWrapShape = 1  'Straight
        udtStyleText.SkirtWrapShape = "Straight"

        Select Case udtStyleText.LStyle

          Case "Classic", "Culottes"

            ' Only these two styles set the DartStyle count flag. No other branch here resets it,
            ' so a True from an earlier call stays for other styles.
            udtCount.DartStyle = True

          Case "Classic Jeans"

            udtStyle.NumFWaistDarts = 0
            udtStyle.NumBWaistDarts = 1 'one back darts if darts selected

          Case "Hip Huggers"

            udtStyle.NumFWaistDarts = 1 'one front dart if darts selected

          ' These styles change four defaults at once: no closure, full elastic waist (LWaist 3),
          ' unfitted and straight leg (PantLegStyle 4). Pull On changes only the waist.
          Case "Sweat Pants", "Side Panel", "Work Out", "Side Placket"

            udtStyle.LClosure = 0 'no closure
            udtStyleText.LClosure = "No Closure"
            udtStyle.LWaist = 3 'elastic waistband
            udtStyleText.LWaistline = "Full Elastic"
            udtStyle.WaistFit = 2 'unfitted
            udtStyleText.WaistFit = "Unfitted"
            udtStyle.PantLegStyle = 4 'straight
            udtStyleText.PantLegStyle = "Straight"

          Case "Pull On"

            udtStyle.LWaist = 3 'elastic waistband
            udtStyleText.LWaistline = "Full Elastic"

          Case "No Sideseam"

            udtStyle.PantLegStyle = 2 'tapered
            udtStyleText.PantLegStyle = "Tapered"

          Case "Sailor"

            udtStyle.NumFWaistDarts = 0
            udtStyle.LClosure = 0 'no closure
            udtStyleText.LClosure = "No Closure"

          Case "Inset Panel", "Stretch Yoke", "Tap Pants"

            udtStyle.NumFWaistDarts = 0
            udtStyle.LClosure = 0 'no closure
            udtStyleText.LClosure = "No Closure"
            udtStyle.LWaist = 3 'elastic waistband
            udtStyleText.LWaistline = "Full Elastic"
            udtStyle.WaistFit = 2 'unfitted
            udtStyleText.WaistFit = "Unfitted"

          ' Wrap Pants keeps the waistband code 1 and sets it again, removing only the closure and
          ' tapering the leg (PantLegStyle 2).
          Case "Wrap Pants"

            udtStyle.LClosure = 0 ' no closure
            udtStyleText.LClosure = "No Closure"
            udtStyle.LWaist = 1 'waistband
            udtStyleText.LWaistline = "Waistband"
            udtStyle.PantLegStyle = 2 'Tapered
            udtStyleText.PantLegStyle = "Tapered"

        End Select

    End Sub

    ''' <summary>
    ''' Writes fixed skirt defaults, then applies the A-Line sweep and the train count flag by style
    ''' label. Unlike the tops routine, it does not reset every lower field and calls no other
    ''' routine.
    ''' </summary>
    Friend Sub VELROVEXSetInitialSkirtOptions()

        ' A code of 0 is treated as unset and becomes 1 with the Classic label. A non-zero code
        ' keeps both its code and its current label, and the label, not the code, drives the
        ' Select blocks below.
        If udtStyle.LStyle = 0 Then
            udtStyle.LStyle = 1
            udtStyleText.LStyle = "Classic"
        End If

        udtStyle.LWaist = 1
        udtStyleText.LWaistline = "Waistband"
        udtStyle.LClosure = 4 'zipper
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.HemlineSweep = 1 'straight
        udtStyleText.HemlineSweep = "Straight"
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1
        udtStyle.LYoke = 1 'straight
        udtStyleText.LYoke = "Straight"
        udtStyle.SkirtLenOption = 2 'Knee length
        udtStyleText.SkirtLenOption = "Knee"
        udtStyle.HemShape = 1 'straight
        udtStyleText.HemShape = "Straight"
        udtStyle.HemlineTreatment = 0  'none
        udtStyleText.HemlineTreatment = "None"
        udtStyle.SkirtWrapShape = 1  'Straight
        udtStyleText.SkirtWrapShape = "Straight"
        ' The train is turned off here even if the tops routine or a style had set one, so every
        ' skirt starts without a train.
        udtStyle.TrainStyle = 0 'no train
        udtStyleText.TrainStyle = "No Train"

        ' A-Line is the only style here that changes the defaults above, switching the sweep from
        ' 1 (Straight) to 2 (Flared).
        Select Case udtStyleText.LStyle
          Case "A-Line"
            udtStyle.HemlineSweep = 2 'flared
            udtStyleText.HemlineSweep = "Flared"
        End Select

        ' The listed skirt styles turn the TrainStyle count flag off. Every other style leaves
        ' udtCount.TrainStyle as earlier code set it, for example True after a type 3 pass in
        ' VELROVEXSetUpperStyles.
        Select Case udtStyleText.LStyle
            Case "Slinky", "Sarong", "Eight Panel", "Jeans", "Hoop Skirt",
                 "Petticoat", "Crinoline", "Dirndl", "Paper Bag"

                udtCount.TrainStyle = False

        End Select

    End Sub


#End Region

End Module
