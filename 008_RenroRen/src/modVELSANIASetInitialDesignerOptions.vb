''' <summary>
''' Sets the starting design choices for one garment family at a time (tops, pants, skirts, fitting
''' garments, swimwear, toddler and infant wear) by writing to the shared style records. Each
''' numeric code goes into udtStyle and its display label into udtStyleText. Most routines first
''' write fixed defaults and then branch on the chosen style name (udtStyleText.UStyle or
''' udtStyleText.LStyle) to override some fields. For tops, VELSANIASetInitialTopsOptions writes a
''' broad baseline and then calls VELSANIASetUpperStyles, which must run last because it overwrites
''' that baseline per style. Results also depend on the globals giGarmentType, gbLoadStyle and
''' gbToddlerStyleChanged, and on values already in the records, because several branches read
''' fields that earlier steps wrote.
''' </summary>
Module modVELSANIASetInitialDesignerOptions
    '-------------------------------------------------------------------------------
    ' MODULE:   modVELSANIASetInitialDesignerOptions
    '
    ' Description:
    '   This module contains initial design options.
    '-------------------------------------------------------------------------------
    Friend Sub VELSANIASetInitialTopsOptions()
        ' Every value set here is a baseline for tops. VELSANIASetUpperStyles runs last and overrides
        ' fields per upper style, so style-specific defaults belong there, not here. Only garment
        ' type 3 starts at waist length; every other type starts with no waistline.
        If giGarmentType = 3 Then
            ' Each numeric code is written together with its label, here and throughout the
            ' module, so udtStyle and udtStyleText describe the same choice; changing one without
            ' the other leaves the stored code and the shown text out of step.
            udtStyle.ULength = 1
            udtStyleText.ULength = "Waist Length"
        Else
            udtStyle.ULength = 0
            udtStyleText.ULength = "No Waistline"
        End If
        ' Front and back necklines both start at code 1, which the text block below labels
        ' "Jewel"; the leotard and fitting paths write the same pair again.
        udtStyle.FNeckline = 1
        udtStyle.BNeckline = 1
        ' Darts start off front and back. VELSANIASetUpperStyles only ever writes 0 to FDarts and
        ' BDarts, so no upper style turns darts back on.
        udtStyle.FDarts = 0
        udtStyle.BDarts = 0
        udtStyle.FWaistStyle = 1
        udtStyle.BWaistStyle = 1
        ' No upper yoke (code 0, "No Yoke"), while the lower yoke, yoke seam and yoke style still
        ' get code 1 so they hold defined values.
        udtStyle.UYoke = 0
        udtStyle.LYoke = 1
        udtStyle.YokeSeam = 1
        udtStyle.YokeStyle = 1
        udtStyle.FYoke = False
        udtStyle.BYoke = False
        udtStyle.CollarStyleLine = 1
        ' Collar style is 0, labelled "No Collar", yet the roll, shawl, notch and lapel fields
        ' below still receive codes, so those fields hold defined values even while no collar is
        ' chosen; roll type 3 is labelled "Roll".
        udtStyle.CollarStyle = 0
        udtStyle.CollarRollType = 3
        udtStyle.ShawlType = 1
        udtStyle.NotchShape = 1
        udtStyle.LapelStyle = 1
        udtStyle.LapelShape = 1
        udtStyle.Lining = 1
        udtStyle.CollarBand = False
        ' Tops start with no sleeve, cuff or placket (all 0). Several upper styles later swap in
        ' sleeve codes 1 or 20 to 24.
        udtStyle.SleeveStyle = 0
        udtStyle.SleeveCuff = 0
        udtStyle.SleevePlacket = 0
        udtStyle.SleeveHemShape = 1
        udtStyle.SleeveGodetStyle = 1
        udtStyle.SleevePleat = 1
        udtStyle.SleeveSeam = 1
        udtStyle.RaglanStyle = 1
        udtStyle.ArmholeType = 1
        ' SleeveLenOption code 4 is paired with the label "Wrist" in the text block.
        udtStyle.SleeveLenOption = 4
        udtStyle.PeplumStyle = 1
        udtStyle.KimonoStyle = 1
        udtStyle.FDartShape = 0
        udtStyle.BDartShape = 0
        udtStyle.SkirtWrapShape = 1
        udtStyle.MidriffStyle = 1
        udtStyle.CbBackStyle = 1
        udtStyle.Styleline = 1
        udtStyle.InsetPleats = 1
        ' The numeric gore and tier values are not the counts themselves: code 1 carries the label
        ' "6 Gore" for NumGores and "3 Tiers" for NumTiers.
        udtStyle.NumGores = 1
        udtStyle.NumTiers = 1
        udtStyle.SkirtFlounce = 1
        udtStyle.StrapStyle = 1
        udtStyle.CasingStyle = 1
        udtStyle.LPocket = 0
        ' WaistFit code 2 means "Unfitted" and code 1 means "Fitted" everywhere in this module, so
        ' tops start unfitted.
        udtStyle.WaistFit = 2
        udtStyle.HemlineSweep = 1
        ' Hemline treatment 0 is labelled "None"; the toddler Sweatshirt branch is the only place
        ' here that sets a nonzero treatment (10, "Ribbing").
        udtStyle.HemlineTreatment = 0
        udtStyle.HemShape = 1
        udtStyle.GodetStyle = 1
        ' All pleat, belt, loop and skort-panel switches start False, so a top carries none of
        ' these details until something else turns them on.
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
        ' Train code 0 pairs with "No Train", while train hemline and waist still get code 1
        ' ("Straight", "Fitted").
        udtStyle.TrainStyle = 0
        udtStyle.TrainHemline = 1
        udtStyle.TrainWaist = 1
        udtStyle.SleeveDetachable = False
        udtStyle.SleeveGusset = False
        udtStyle.PantGusset = False
        udtStyle.KneePleat = False
        udtStyle.ShoulderPlacket = False
        'Text Options
        udtStyleText.FNeckline = "Jewel"
        ' From here on, the labels match the codes set above, one to one, for the fields that have
        ' a text counterpart.
        udtStyleText.BNeckline = "Jewel"
        udtStyleText.FDarts = "No Darts"
        udtStyleText.BDarts = "No Darts"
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
        ' Only the label of LStyle is written for tops; the numeric LStyle keeps whatever value it
        ' already held.
        udtStyleText.LStyle = "Classic"
        udtStyleText.MidriffStyle = "Straight"
        udtStyleText.GodetStyle = "Triangle"
        udtStyleText.HemShape = "Straight"
        ' The label "Unfitted" matches WaistFit code 2 set above; if a style later changes the
        ' code, it writes the label too.
        udtStyleText.WaistFit = "Unfitted"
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
        ' These labels belong to the code 1 values of NumGores and NumTiers set above.
        udtStyleText.NumGores = "6 Gore"
        udtStyleText.NumTiers = "3 Tiers"
        udtStyleText.SkirtFlounce = "Circular"
        ' Set default garment length from garment type.
        Select Case giGarmentType
            ' Only garment type 4 gets a sheath length, code 1 labelled "Short"; for every other
            ' type SheathLenOption keeps its prior value.
            Case 4
                udtStyle.SheathLenOption = 1
                udtStyleText.SheathLenOption = "Short"
            Case Else
                ' Do nothing.
        End Select
        ' Set call component styles for upper body garments.
        VELSANIASetUpperStyles()
    End Sub

    ''' <summary>
    ''' Overrides the tops baseline according to the upper style name, mostly clearing darts and
    ''' closures and setting sleeve, waist fit and length codes. It then copies the torso dart
    ''' counts into the waist dart counts for garment types 2 and 4. Names are compared as whole
    ''' strings, so a name that is not listed falls to Case Else and changes nothing except
    ''' CbBackStyle.
    ''' </summary>
    Friend Sub VELSANIASetUpperStyles()
        ' CbBackStyle is reset to 1 first so that only the leotard styles end with 2; without the
        ' reset, a 2 left by an earlier leotard choice would survive a switch to another style.
        udtStyle.CbBackStyle = 1
        Select Case udtStyleText.UStyle
            ' Leotards become fitted with no waistline and a zipper at the back of both halves:
            ' BClosure code 1 and LClosure code 4 both carry the label "Back Zipper", even though
            ' the codes differ.
            Case "Leotard", "Skirted Leotard"
                udtStyle.CbBackStyle = 2
                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
                udtStyle.LeotardLegStyle = 1
                udtStyleText.LeotardLegStyle = "Hip Cut"
            ' These three styles clear both dart flags and both torso dart counts, and also clear
            ' the front and back upper closures.
            Case "Puzzle", "Deco", "Ballerina"
                ' No darts.
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
                ' No closures.
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case "Dress Shirt"
                ' No darts.
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                ' Set closure
                Select Case giGarmentType
                    ' Garment type 15 gets closure code 1, "Front Button"; every other garment
                    ' type gets code 8, "Button Placket".
                    Case 15
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Front Button"
                    Case Else
                        udtStyle.UClosure = 8
                        udtStyleText.UClosure = "Button Placket"
                End Select
            ' Tail Coat keeps the baseline unchanged, apart from the CbBackStyle reset above.
            Case "Tail Coat"
                ' Do nothing.
            Case "Classic Vest", "Pinafore Vest", "Box"
                ' No darts
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            ' Pinafore takes armhole type 4 and ULength code 5, "Dress Length", replacing the
            ' waist or no-waist length from the baseline.
            Case "Pinafore"
                udtStyle.ArmholeType = 4
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
                udtStyle.ULength = 5 ' Dress length
                udtStyleText.ULength = "Dress Length"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
            ' These cropped styles stay unfitted and drop the torso darts; their dart flags are
            ' left as they are.
            Case "Crop Top", "Cropped", "Tie Front"
                ' No darts
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            ' Weskit changes only the hem shape, to code 4 "V-Center".
            Case "Weskit"
                udtStyle.HemShape = 4
                udtStyleText.HemShape = "V-Center"
            ' Sleeve code 20 is labelled "Straight" here; the oversized styles below use the same
            ' pair.
            Case "Casual Shirt", "Casual"
                udtStyle.SleeveStyle = 20
                udtStyleText.SleeveStyle = "Straight"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            Case "Oversized Shirt", "Oversized", "Caftan"
                udtStyle.SleeveStyle = 20
                udtStyleText.SleeveStyle = "Straight"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            ' Peasant forces no waistline. For example, with giGarmentType 3 the baseline sets
            ' ULength 1, "Waist Length", and choosing Peasant overwrites it with 0, "No
            ' Waistline".
            Case "Peasant"
                udtStyle.SleeveStyle = 24
                udtStyleText.SleeveStyle = "Peasant"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            Case "Dolman"
                udtStyle.SleeveStyle = 22
                udtStyleText.SleeveStyle = "Dolman"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            ' Raglan writes only the back dart flag; FDarts keeps its current value.
            Case "Raglan"
                udtStyle.SleeveStyle = 21
                udtStyleText.SleeveStyle = "Raglan"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            Case "Kimono"
                udtStyle.SleeveStyle = 23
                udtStyleText.SleeveStyle = "Kimono"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            Case "Tie Top"
                ' No darts.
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
            ' Side Placket clears only the front dart flag and leaves BDarts as it was.
            Case "Side Placket"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
            Case "Tank"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                ' No darts.
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            ' Sundress and Halter clear only the back dart flag.
            Case "Sundress", "Halter"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            Case "Shrug", "Bolero Vest", "Bib Top", "Bolero"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            Case "Jeans"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            ' These outerwear and one-piece styles clear both dart flags and both torso dart
            ' counts but keep their closures.
            Case "Poncho", "Cloak", "Overalls", "Coveralls", "Cape", "Capelet"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
            Case "Peplum"
                'Do nothing
            Case "Hooded Wrap"
                ' Armhole type 8 appears nowhere else in this module; the sleeve code 23 is the
                ' same one the Kimono case labels "Kimono".
                udtStyle.ArmholeType = 8
                udtStyle.SleeveStyle = 23 'kimono
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            ' These styles clear every dart setting and both upper closures, like Hooded Wrap but
            ' without changing armhole or sleeve.
            Case "Hoodie", "Wrap", "Layered Cape", "Pleated Shrug", "Petal Capelet"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            ' Scarf Wrap only clears the front and back upper closures.
            Case "Scarf Wrap"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case Else
                ' Do nothing
        End Select
        ' Waist Darts set to torso darts for top and robe.
        Select Case giGarmentType
            ' For garment types 2 and 4, the waist dart counts mirror the torso counts. For
            ' example, Tank sets both torso counts to 0, so these types also end with 0 waist
            ' darts; styles that leave the torso counts alone copy whatever counts were already
            ' stored.
            Case 2, 4
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
        End Select
    End Sub

    ''' <summary>
    ''' Resets pant fields to fixed defaults and then adjusts them by the lower style label, so
    ''' udtStyleText.LStyle must hold the chosen name before this runs. A label with no matching
    ''' case keeps the defaults.
    ''' </summary>
    Friend Sub VELSANIASetInitialPantsOptions()
        ' Set default pant return values.
        udtStyle.LWaist = 1
        ' The defaults describe a fitted, slim-cut pant at length code 5 ("Pant") with a
        ' waistband, a back zipper (code 4) and one front and one back waist dart.
        udtStyleText.LWaistline = "Waistband"
        udtStyle.LClosure = 4
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.LDarts = 1
        udtStyleText.LDarts = "Darts"
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1
        udtStyle.PantLegStyle = 1
        udtStyleText.PantLegStyle = "Slim Cut"
        udtStyle.PantLenOption = 5
        udtStyleText.PantLenOption = "Pant"
        ' PantsHemline 0 and CrotchCut 1 are labelled "None" and "Slack Cut".
        udtStyle.PantsHemline = 0
        udtStyleText.PantsHemline = "None"
        udtStyle.WaistFit = 1
        udtStyleText.WaistFit = "Fitted"
        udtStyle.CrotchCut = 1
        udtStyleText.CrotchCut = "Slack Cut"
        udtStyle.SkortPanel = False
        udtStyle.SkirtWrapShape = 1
        udtStyleText.SkirtWrapShape = "Straight"
        ' The match is on the label text, not the numeric LStyle code.
        Select Case udtStyleText.LStyle
            ' Classic and Culottes set the udtCount.DartStyle flag and keep one dart front and
            ' back; nothing in this routine sets that flag back to False.
            Case "Classic", "Culottes"
                udtCount.DartStyle = True
            Case "Classic Jeans"
                ' Classic Jeans drops the front waist dart but keeps the single back dart.
                udtStyle.NumFWaistDarts = 0
                udtStyle.NumBWaistDarts = 1
            Case "Hip Huggers"
                udtStyle.NumFWaistDarts = 1
            ' These styles switch to a pull-on form: no closure (0), full elastic waist (code 3),
            ' unfitted and straight leg (code 4).
            Case "Sweat Pants", "Panel", "Work Out", "Side Placket"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"
            Case "Pull On"
                ' Only the waistline changes to elastic; the closure stays "Back Zipper" and the
                ' fit stays "Fitted".
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
            Case "No Sideseam"
                ' A pant with no side seam gets leg style 2, "Tapered".
                udtStyle.PantLegStyle = 2
                udtStyleText.PantLegStyle = "Tapered"
            Case "Sailor"
                ' Sailor drops the front dart and the closure but keeps the waistband and the
                ' fitted setting.
                udtStyle.NumFWaistDarts = 0
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
            Case "Stretch Yoke", "Tap Shorts", "Running Shorts", "Boxers"
                ' These styles drop the front dart, but the back waist dart count stays 1 from the
                ' defaults.
                udtStyle.NumFWaistDarts = 0
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
            Case "Wrap Pants"
                ' Wrap Pants has no closure, keeps the waistband and fit, and uses the tapered leg
                ' code 2.
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Waistband"
                udtStyle.PantLegStyle = 2 ' Tapered
                udtStyleText.PantLegStyle = "Tapered"
        End Select
    End Sub

    ''' <summary>
    ''' Sets skirt defaults. It keeps an existing lower style code unless that code is 0, then
    ''' flares the hem for A-line.
    ''' </summary>
    Friend Sub VELSANIASetInitialSkirtOptions()
        ' LStyle 0 is treated as no style chosen and becomes 1, "Classic"; a nonzero code is kept
        ' with its current label, which drives the A-Line test below.
        If udtStyle.LStyle = 0 Then
            udtStyle.LStyle = 1
            udtStyleText.LStyle = "Classic"
        End If
        ' The following writes apply to every skirt style and overwrite earlier fit, waist,
        ' closure, hem, length and train choices.
        udtStyle.WaistFit = 1
        udtStyleText.WaistFit = "Fitted"
        udtStyle.LWaist = 1
        udtStyleText.LWaistline = "Waistband"
        udtStyle.LClosure = 4
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.HemlineSweep = 1
        udtStyleText.HemlineSweep = "Straight"
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1
        udtStyle.LYoke = 1
        udtStyleText.LYoke = "Straight"
        ' SkirtLenOption code 2 is paired with the label "Knee".
        udtStyle.SkirtLenOption = 2
        udtStyleText.SkirtLenOption = "Knee"
        udtStyle.HemShape = 1
        udtStyleText.HemShape = "Straight"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.SkirtWrapShape = 1
        udtStyleText.SkirtWrapShape = "Straight"
        udtStyle.TrainStyle = 0
        udtStyleText.TrainStyle = "No Train"
        ' Only "A-Line" changes anything: it widens HemlineSweep from 1, "Straight", to 2,
        ' "Flared". A skirt whose code was 0 has just been labelled "Classic", so it never takes
        ' this branch.
        Select Case udtStyleText.LStyle
            Case "A-Line"
            udtStyle.HemlineSweep = 2
            udtStyleText.HemlineSweep = "Flared"
        End Select
    End Sub

    ''' <summary>
    ''' Sets a full configuration for one of four fitting garments, chosen by udtStyleText.UStyle;
    ''' any other name leaves the records untouched.
    ''' </summary>
    Friend Sub VELSANIASetInitialFitGarmentOptions()
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                ' The fitting top is waist length and unfitted, with a back zipper on the upper
                ' back only and no lower closure.
                udtStyle.ULength = 1
                udtStyleText.ULength = "Waist Length"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.FDarts = 0
                udtStyle.BDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                ' Code 1 for LStyle is labelled "Darted" here, "Classic" in the skirt and pants
                ' paths and "Straight" in the toddler and infant paths, so the meaning of the
                ' number depends on the label written with it.
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Darted"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                ' Armhole type 1 with sleeve code 2, "Set In", a tapered seam and a straight hem.
                udtStyle.ArmholeType = 1
                udtStyle.SleeveStyle = 2
                udtStyleText.SleeveStyle = "Set In"
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
            Case "Fitting Leotard"
                ' The fitting leotard mirrors the leotard case in VELSANIASetUpperStyles: fitted,
                ' no waistline, back zippers above (BClosure 1) and below (LClosure 4), and a
                ' hip-cut leg.
                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Darted"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                udtStyle.LeotardLegStyle = 1
                udtStyleText.LeotardLegStyle = "Hip Cut"
                ' Unlike the fitting top, the leotard uses armhole type 3 with the same set-in
                ' sleeve.
                udtStyle.ArmholeType = 3
                udtStyle.SleeveStyle = 2
                udtStyleText.SleeveStyle = "Set In"
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
            Case "Fitting Skirt"
                ' The fitting skirt and fitting pants set only lower-body fields; upper fields
                ' keep whatever they held before.
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Skirt"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
            Case "Fitting Pants"
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
                ' Leg style 1, "Slim Cut", is the same default the pants routine uses.
                udtStyle.PantLegStyle = 1
                udtStyleText.PantLegStyle = "Slim Cut"
        End Select
    End Sub

    ''' <summary>
    ''' Gives swimwear one fixed starting point with no branching: brief bottoms, a tank bodice, no
    ''' style line, a scoop neck front and back, and no closures anywhere.
    ''' </summary>
    Friend Sub VELSANIASetInitialSwimwearOptions()
        udtStyle.LStyle = 1
        udtStyleText.LStyle = "Briefs"
        udtStyle.BodiceStyle = 1
        udtStyleText.BodiceStyle = "Tank"
        udtStyle.Styleline = 1
        udtStyleText.Styleline = "None"
        udtStyle.UClosure = 0
        udtStyleText.UClosure = "No Closure"
        udtStyle.BClosure = 0
        udtStyleText.BClosure = "No Closure"
        udtStyle.LClosure = 0
        udtStyleText.LClosure = "No Closure"
        ' Neckline code 2 is labelled "Scoop", while code 1 is "Jewel" elsewhere in this module.
        udtStyle.FNeckline = 2
        udtStyleText.FNeckline = "Scoop"
        udtStyle.BNeckline = 2
        udtStyleText.BNeckline = "Scoop"
    End Sub

    ''' <summary>
    ''' Resets toddler fields to a shared base, then makes two passes over the upper style name. The
    ''' first pass sets armhole, sleeve and lower-style details; the second reconciles closures with
    ''' what the first pass and earlier values left. Any exception is passed to GeneralErrorNoDialog
    ''' with this method's name, so the records can be left partly updated.
    ''' </summary>
    Friend Sub VELSANIASetInitialToddlerOptions()
        Try
            ' No closures
            udtStyle.UClosure = 0
            ' All three closures start cleared, so later branches that test for UClosure 0 match
            ' unless the first pass set something else.
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
            udtStyle.LClosure = 0
            udtStyleText.LClosure = "No Closure"
            udtStyle.FNeckline = 1
            udtStyleText.FNeckline = "Jewel"
            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = "Jewel"
            udtStyle.LStyle = 1
            udtStyleText.LStyle = "Straight"
            ' ULength is set to 0 without a label write, unlike the tops path.
            udtStyle.ULength = 0
            udtStyle.WaistFit = 2
            udtStyleText.WaistFit = "Unfitted"
            udtStyle.ArmholeType = 1
            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = "Straight"
            ' LWaist code 3 is labelled "Casing" here, while the pants and skirt paths give the
            ' same code the label "Full Elastic".
            udtStyle.LWaist = 3
            udtStyleText.LWaistline = "Casing"
            udtStyle.LYoke = 1
            udtStyleText.LYoke = "Gathered"
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            ' Toddler garments start with no darts of any kind.
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            udtStyle.NumFWaistDarts = 0
            udtStyle.NumBWaistDarts = 0
            udtStyle.LappedShoulder = False
            ' The first pass picks the armhole type by style; names not listed keep armhole type 1
            ' from the base.
            Select Case udtStyleText.UStyle
                Case "Shirt", "Princess", "Bolero", "Leotard"
                    udtStyle.ArmholeType = 1
                Case "One Piece Dress", "Yoked Dress", "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                    udtStyle.ArmholeType = 1
                Case "Tee Shirt"
                    udtStyle.ArmholeType = 2
                Case "Tank"
                    udtStyle.ArmholeType = 4
                ' Raglan, Kimono and Shrug set udtCount.SleeveCuff to True; nothing in this
                ' routine clears it.
                Case "Raglan"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21
                    udtStyle.RaglanStyle = 1
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                    udtCount.SleeveCuff = True
                Case "Kimono"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtCount.SleeveCuff = True
                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3
                    udtStyle.HemlineTreatment = 10
                    udtStyleText.HemlineTreatment = "Ribbing"
                Case "Vest"
                    udtStyle.ArmholeType = 4
                Case "Dress Shirt"
                    udtStyle.ArmholeType = 2
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Button"
                Case "Shrug"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtCount.SleeveCuff = True
                ' The lower closure is copied from the upper one, so both halves end with code 1,
                ' "Front Button".
                Case "Jumpsuit"
                    udtStyle.ArmholeType = 1
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Button"
                    udtStyle.LClosure = udtStyle.UClosure
                    udtStyleText.LClosure = udtStyleText.UClosure
                Case "Sleeper"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21
                Case "Jumper"
                    udtStyle.ArmholeType = 4
                Case "Pinafore"
                    udtStyle.ArmholeType = 4
                Case "Skirt"
                    ' Fix error when Skirts are converted over from Tops.
                    ' These defaults should only occur if the user enters them from Style's first menu.
                    If gbLoadStyle = False And gbToddlerStyleChanged = True Then
                        ' Change to New Default:
                        udtStyle.LStyle = 1
                        ' Most of these writes repeat the base values above; the visible
                        ' difference is the waistline label, "Full Elastic" instead of "Casing"
                        ' for the same code 3. When a style is being loaded, the base values
                        ' stand.
                        udtStyleText.LStyle = "Straight"
                        udtStyle.WaistFit = 2
                        ' Unfitted
                        udtStyleText.WaistFit = "Unfitted"
                        udtStyle.LClosure = 0
                        ' No Closure
                        udtStyleText.LClosure = "No Closure"
                        udtStyle.LWaist = 3
                        ' Full Elastic
                        udtStyleText.LWaistline = "Full Elastic"
                    End If
                ' For lower garments, the style name is copied into the LStyle label while the
                ' numeric LStyle stays 1 from the base.
                Case "Classic Pants", "Briefs", "Tights", "Culottes", "Sweat Pants"
                    udtStyleText.LStyle = udtStyleText.UStyle
                Case "Jeans"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    ' Jeans use closure code 3, "Front Zipper", for the lower half.
                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"
                    udtStyle.WaistFit = 2
                Case "Bloomers"
                    udtStyleText.LStyle = udtStyleText.UStyle
                Case "Panel Pants"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    ' Panel Pants also set the PanelStyle label, "Straight Cut", with straight leg
                    ' code 4.
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PantLegStyle = "Straight"
                    udtStyleText.PanelStyle = "Straight Cut"
                Case "Skort"
                    ' Skort reverses the toddler base for the lower half: waistband, fitted and
                    ' front zipper instead of casing, unfitted and no closure.
                    udtStyleText.LStyle = udtStyleText.UStyle
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Waistband"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PantLegStyle = "Straight"
            End Select
            ' The second pass runs after the first, so it sees closures the first pass set. For
            ' example, for Jumpsuit the first pass sets UClosure 1, which does not match 0, 3 or
            ' 4, so it stays 1, and BClosure becomes 1, "Back Zipper".
            Select Case udtStyleText.UStyle
                Case "Overalls", "Jumpsuit"
                    ' Overalls arrive with UClosure 0 from the base and so always end here with
                    ' "Front Button".
                    Select Case udtStyle.UClosure
                        Case 0, 3, 4
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Front Button"
                    End Select
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                Case "Vest", "Dress Shirt"
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Button"
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                Case "Sleeper", "Playsuit"
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"
                Case "Leotard"
                    ' Leg style 5 gets front and back zippers. For other leg styles, front codes 1
                    ' and 3 are cleared together with the back closure; the base value 0 passes
                    ' through unchanged.
                    Select Case udtStyle.LeotardLegStyle
                        Case 5
                            ' 2 piece float
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Front Zipper"
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                        Case Else
                            Select Case udtStyle.UClosure
                                Case 1, 3
                                    udtStyle.UClosure = 0
                                    udtStyleText.UClosure = "No Closure"
                                    udtStyle.BClosure = 0
                                    udtStyleText.BClosure = "No Closure"
                            End Select
                    End Select
                Case "Skirt"
                    ' A skirt never keeps an upper front button or front zipper (codes 1 or 3);
                    ' both upper closures are cleared.
                    Select Case udtStyle.UClosure
                        Case 1, 3
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                    End Select
                    ' This matches on the LStyle label, which the first pass leaves as "Straight"
                    ' unless it was changed elsewhere.
                    Select Case udtStyleText.LStyle
                        Case "Circle", "Handkerchief"
                            Select Case udtStyle.UClosure
                                Case 0
                                    udtStyle.UClosure = 4
                                    udtStyleText.UClosure = "Back Zipper"
                            End Select
                        Case "Tiered", "Flounced"
                            ' For tiered or flounced skirts, LWaist 3 or 12 means no closure; any
                            ' other waist gives a back zipper (code 4).
                            Select Case udtStyle.LWaist
                                Case 3, 12
                                    udtStyle.UClosure = 0
                                    udtStyleText.UClosure = "No Closure"
                                    udtStyle.BClosure = 0
                                    udtStyleText.BClosure = "No Closure"
                                Case Else
                                    udtStyle.UClosure = 4
                                    udtStyleText.UClosure = "Back Zipper"
                            End Select
                    End Select
            End Select
        Catch ex As Exception
            ' The method name is read at run time and passed with the exception, so the report
            ' names this routine.
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets infant fields to a shared base and then adjusts armhole, sleeve, closure and hem by
    ''' the upper style name. Unlike the toddler routine it does not reset BClosure in the base and
    ''' does not catch exceptions.
    ''' </summary>
    Friend Sub VELSANIASetInitialInfantOptions()
        ' Set initial return values.
        udtStyle.FNeckline = 1
        udtStyleText.FNeckline = "Jewel"
        udtStyle.BNeckline = 1
        udtStyleText.BNeckline = "Jewel"
        ' Upper and lower closures start cleared, so the closure tests further down start from 0
        ' unless a style branch changed them.
        udtStyle.UClosure = 0
        udtStyleText.UClosure = "No Closure"
        udtStyle.LClosure = 0
        udtStyleText.LClosure = "No Closure"
        ' LStyle is written twice in this routine; the later write wins, so it ends as code 1 with
        ' the label "Gathered".
        udtStyle.LStyle = 1
        udtStyleText.LStyle = "Straight"
        udtStyle.ULength = 0
        udtStyle.WaistFit = 2
        udtStyleText.WaistFit = "Unfitted"
        udtStyle.ArmholeType = 1
        udtStyle.HemlineSweep = 1
        udtStyleText.HemlineSweep = "Straight"
        ' Code 3 is labelled "Casing" here, as in the toddler path.
        udtStyle.LWaist = 3
        udtStyleText.LWaistline = "Casing"
        udtStyle.LYoke = 1
        udtStyleText.LYoke = "Gathered"
        udtStyle.CollarStyle = 0
        udtStyleText.CollarStyle = "No Collar"
        udtStyle.SleeveStyle = 0
        udtStyleText.SleeveStyle = "No Sleeve"
        udtStyle.LStyle = 1
        udtStyleText.LStyle = "Gathered"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.HemShape = 1
        udtStyleText.HemShape = "Straight"
        If udtStyle.UClosure = 13 Then
            udtStyle.UClosure = 1
            udtStyleText.UClosure = "Front Button"
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
        End If
        ' Names not listed keep armhole type 1 and the base values.
        Select Case udtStyleText.UStyle
            Case "Shirt"
                udtStyle.ArmholeType = 1
            Case "Tee Shirt"
                udtStyle.ArmholeType = 2
            Case "Tank"
                udtStyle.ArmholeType = 4
            Case "Raglan"
                udtStyle.ArmholeType = 6
                udtStyle.SleeveStyle = 21
            Case "Kimono"
                ' Kimono is the only infant style that sets UClosure and FNeckline to 13, with
                ' armhole 7 and sleeve code 22.
                udtStyle.UClosure = 13
                udtStyle.FNeckline = 13
                udtStyle.ArmholeType = 7
                udtStyle.SleeveStyle = 22
            Case "One Piece Dress"
                udtStyle.ArmholeType = 1
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Two Piece Dress"
                udtStyle.ArmholeType = 1
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Yoked Dress"
                udtStyle.ArmholeType = 1
                If udtStyle.UClosure = 3 Then
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Button"
                End If
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Sundress"
                ' Armhole type 0 is used for styles with no set sleeve; Sundress also flares the
                ' hem to code 2, "Flared".
                udtStyle.ArmholeType = 0
                udtStyle.HemlineSweep = 2
                udtStyleText.HemlineSweep = "Flared"
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Skirt"
                udtStyle.ArmholeType = 0
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Pants"
                ' Pants and Panel Pants set leg style 1.
                udtStyle.ArmholeType = 0
                udtStyle.PantLegStyle = 1
            Case "Bloomers"
                udtStyle.ArmholeType = 0
                If udtStyle.HemlineTreatment > 0 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Playsuit"
                udtStyle.ArmholeType = 0
            Case "Overalls"
                udtStyle.ArmholeType = 0
                ' The base sets UClosure 0, so Overalls always end here with code 1, "Front
                ' Button".
                Select Case udtStyle.UClosure
                    Case 0, 3
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Front Button"
                End Select
            Case "Panel Pants"
                udtStyle.ArmholeType = 0
                udtStyle.PantLegStyle = 1
            Case "Sleeper"
                ' Sleeper, Bunting and Crawler all end with front zipper code 3, with the label
                ' written alongside it.
                udtStyle.ArmholeType = 6
                udtStyle.SleeveStyle = 21
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
            Case "Swaddling"
                udtStyle.ArmholeType = 0
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
            Case "Bunting"
                ' Armhole type 5 is used only for Bunting, together with sleeve code 20.
                udtStyle.ArmholeType = 5
                udtStyle.SleeveStyle = 20
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
            Case "Cape"
                udtStyle.ArmholeType = 0
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                End If
            Case "Shrug"
                ' Shrug reuses the kimono armhole 7 and sleeve code 22, without the closure and
                ' neckline change that Kimono makes.
                udtStyle.ArmholeType = 7
                udtStyle.SleeveStyle = 22
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
            Case "Crawler"
                ' Crawler keeps armhole type 1, clears the hem treatment and uses a front zipper.
                udtStyle.ArmholeType = 1
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
        End Select
    End Sub

End Module
