''' <summary>
''' Puts the shared style records back into a consistent state: udtStyle holds the enum choices and
''' udtStyleText holds their display labels. ResetStructures writes a full set of defaults and then
''' overrides part of them according to the garment type in giGarmentType. Each other routine
''' repairs one option group after the upper style changes, and most of them branch on the exact
''' label text in udtStyleText.UStyle rather than on an enum. Several routines read fields that
''' others write, so the final values depend on the order callers run them. For example,
''' ResetBackDartOption reads FDarts, and ResetFrontClosureOption reads FNeckline, CollarStyle and
''' HemShape.
''' </summary>
Module modResetComponentOptions
    ''' <summary>
    '''  Reset all the structure values.
    '''  No need to clear all listboxes, they will be cleared
    '''  when the style form loads
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetStructures()
        '
        With udtStyle

            ' The With block gives every listed option a baseline so nothing from a previously
            ' edited garment survives, and the garment Select further down then overrides only
            ' what differs. Fields this block never assigns keep their earlier values unless a
            ' garment branch below sets them. These include UClosure, BClosure, LClosure,
            ' SkirtLenOption, SheathLenOption, PantLenOption, LappedShoulder, the bra fields and
            ' CrotchPanel.
            .UStyle = CameoStyleType.CLASSIC
            .LStyle = LowerStyle.CLASSIC
            .ULength = UpperLength.NO_WAISTLINE
            .LWaist = LowerWaistline.WB

            .FNeckline = FrontNecklineStyle.JEWEL_SCOOP
            .BNeckline = BackNecklineStyle.JEWEL_SCOOP
            .FDarts = FrontDartOption.SIDE
            .BDarts = BackDartOption.SHOULDER
            ' This is the only label written inside the enum group; the rest are written after it.
            ' Nothing in between reads udtStyleText, so where this line sits does not change the
            ' result.
            udtStyleText.BDarts = "Shoulder"
            .LDarts = LowerDartOption.WB_SIDE

            .FWaistStyle = WaistStyleType.STRAIGHT
            .BWaistStyle = WaistStyleType.STRAIGHT
            .UYoke = UpperYokeType.NO_YOKE
            .LYoke = LowerYokeType.STRAIGHT
            .YokeSeam = YokeSeamType.ARMHOLE
            .YokeStyle = YokeStyleType.STRAIGHT
            ' With both yoke flags cleared, ResetFrontDartOption's "Yoked" branch takes its
            ' non-yoke path until some caller sets FYoke again.
            .FYoke = False
            .BYoke = False
            .CollarStyleLine = CollarStyleLineType.STRAIGHT
            .CollarStyle = CollarStyleType.NO_COLLAR
            .CollarRollType = CollarRollTypeType.ROLL_COLLAR
            .ShawlType = ShawlTypes.STANDARD
            .NotchShape = NotchShapeType.STRAIGHT
            .LapelStyle = LapelStyleType.TRADITIONAL
            .LapelShape = LapelShapeType.STRAIGHT
            .Lining = LiningType.FACINGS
            .CollarBand = False
            '
            .SleeveStyle = SleeveType.NO_SLEEVE
            .SleeveCuff = CuffTypes.NO_CUFF
            .SleevePlacket = SleevePlacketTypes.NO_PLACKET
            .SleeveHemShape = SleeveHemType.STRAIGHT
            .SleeveGodetStyle = GodetStyleType.TRIANGLE

            .SleevePleat = SleevePleatType.VERTICAL
            .SleeveSeam = SleeveSeamType.TAPERED
            .RaglanStyle = RaglanStyle_Renamed.ONE_PIECE
            .ArmholeType = ArmholeType.SET_IN

            .PeplumStyle = PeplumStyleType.STRAIGHT
            .KimonoStyle = KimonoStyleType.Rounded
            .DartStyle = DartStyleType.DARTS
            .FDartShape = DartShapeType.STRAIGHT
            .BDartShape = DartShapeType.STRAIGHT
            .SkirtWrapShape = WrapShapeType.STRAIGHT
            .MidriffStyle = MidriffStyleType.STRAIGHT
            .CbBackStyle = BackStyleType.STRAIGHT
            ' 
            .Styleline = Stylelines.STRAIGHT
            .InsetPleats = InsetPleatsType.SIDE_PANEL
            .NumGores = NumGoresType.SIX_GORE
            .NumTiers = NumTiersType.THREE_TIER
            .SkirtFlounce = SkirtFlounceType.CIRCULAR
            .StrapStyle = StrapStyleType.STRAIGHT_STRAP
            .CasingStyle = CasingStyleType.CASING
            .WaistFit = WaistFitType.FITTED
            .HemlineSweep = HemlineSweepType.STRAIGHT
            .HemlineTreatment = HemlineType.NONE
            .HemShape = HemShapeType.STRAIGHT
            .GodetStyle = GodetStyleType.TRIANGLE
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
            ' 
            .LPocket = PocketOptions.NO_POCKET
            ' Pocket1 through Pocket4 take PocketOptions values while Pocket5 through Pocket8 take
            ' FlapTypes values, and their labels below follow the same split ("No Pocket" versus
            ' "No Flap").
            .Pocket1 = PocketOptions.NO_POCKET
            .Pocket2 = PocketOptions.NO_POCKET
            .Pocket3 = PocketOptions.NO_POCKET
            .Pocket4 = PocketOptions.NO_POCKET
            .Pocket5 = FlapTypes.NO_FLAP
            .Pocket6 = FlapTypes.NO_FLAP
            .Pocket7 = FlapTypes.NO_FLAP
            .Pocket8 = FlapTypes.NO_FLAP
            '
            .TrainStyle = TrainTypes.NO_TRAIN
            .TrainHemline = TrainHemlineType.STRAIGHT
            .TrainWaist = TrainWaistType.FITTED_TRAIN
            .PantLegStyle = PantStyleType.SLIM_TROUSER
            .PantsHemline = PantHemType.None
            .CrotchCut = CrotchCutType.SLACK
            .WildCut = False
            .SleeveDetachable = False
            .SleeveGusset = False
            .PantGusset = False
            .KneePleat = False
            .ShoulderPlacket = False

            ' 
            ' Reset the style name text
            '
            udtStyleText.UStyle = "Classic"
            ' Labels here mirror the enum defaults above. The later routines branch on
            ' udtStyleText.UStyle, so the string "Classic" is what they match, not
            ' CameoStyleType.CLASSIC; a label that differs from the enum changes their behaviour.
            udtStyleText.LStyle = "Classic"
            udtStyleText.FNeckline = "Jewel"
            udtStyleText.BNeckline = "Jewel"
            udtStyleText.FDarts = "Side"
            udtStyleText.LDarts = "Darts"
            udtStyleText.LWaistline = "Waistband"
            udtStyleText.DartStyle = "Darts"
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
            '
            udtStyleText.SleeveStyle = "No Sleeve"
            udtStyleText.SleeveLenOption = "Wrist"
            udtStyleText.SleeveCuff = "No Cuff"
            udtStyleText.SleeveGodetStyle = "Triangle"
            udtStyleText.SleevePlacket = "No Placket"
            udtStyleText.SleeveHemShape = "Straight"
            udtStyleText.SleeveSeam = "Tapered"
            udtStyleText.SleevePleat = "Vertical"
            udtStyleText.RaglanStyle = "One Piece"
            '
            udtStyleText.LPocket = "No Pocket"
            udtStyleText.Pocket1 = "No Pocket"
            udtStyleText.Pocket2 = "No Pocket"
            udtStyleText.Pocket3 = "No Pocket"
            udtStyleText.Pocket4 = "No Pocket"
            udtStyleText.Pocket5 = "No Flap"
            udtStyleText.Pocket6 = "No Flap"
            udtStyleText.Pocket7 = "No Flap"
            udtStyleText.Pocket8 = "No Flap"

            udtStyleText.ULength = "No Waistline"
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
            '
            udtStyleText.TrainStyle = "No Train"
            udtStyleText.TrainWaist = "Fitted"
            udtStyleText.TrainHemline = "Straight"
            udtStyleText.SkirtWrapShape = "Straight"
            udtStyleText.InsetPleats = "Side Panel"
            udtStyleText.NumGores = "6 Gore"
            udtStyleText.NumTiers = "3 Tiers"
            udtStyleText.SkirtFlounce = "Circular"

            udtStyleText.PantLegStyle = "Slim Cut"
            udtStyleText.PantsHemline = "None"
            udtStyleText.CrotchCut = "Slack Cut"
            ' StretchFactor is reset only through its label; no enum counterpart is assigned in
            ' this routine.
            udtStyleText.StretchFactor = "No Stretch"
        End With
        '
        ' Reset other stuff according to garment type
        ' so that all structures will stay in sync with
        ' the options
        '
        Select Case giGarmentType
            '
            ' Skirts
            '
            Case GarmentTypes.SkirtStyle
                '
                ' Change to waist length with no closure
                ' Should always keep this so don't get length conflcits
                '
                udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                ' Skirts get no front closure on the upper and lower parts and a back zipper, with
                ' enum and label paired. The upper length is switched from the default
                ' no-waistline to waist length.
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = ClosureType.BACK_ZIPPER
                udtStyleText.BClosure = "Back Zipper"
                udtStyle.LClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                udtStyleText.LClosure = "No Closure"
                udtStyle.ULength = UpperLength.WAIST_LENGTH
                udtStyleText.ULength = "Waist Length"
                ' 
                ' Reset length to default waist length
                '
                udtStyle.SkirtLenOption = SkirtLength.TO_KNEE
                ' Only this branch and the pants branch assign SkirtLenOption; other garment types
                ' keep whatever skirt length was set before.
                udtStyleText.SkirtLenOption = "Knee"
            ' Pants and boy shorts get only a lower closure, a waistband, hip pant length, knee
            ' skirt length and a slim leg. UClosure and BClosure are not touched, so they keep
            ' their earlier values. With LWaist set to the waistband, ResetWaistFit would yield
            ' Fitted, which matches the default WaistFit above.
            Case GarmentTypes.BoyShortStyle, GarmentTypes.PantStyle
                '
                ' Lower closures 
                ' Set up waistline band
                ' This should always be set - prevents grading probles
                ' Legs keep hjem within bounds
                '
                udtStyle.LClosure = CloseOpen_Renamed.CF_BACK_ZIPPER
                udtStyleText.LClosure = "Back Zipper"

                udtStyle.LWaist = LowerWaistline.WB
                udtStyleText.LWaistline = "Waistband"

                udtStyle.PantLenOption = PantLength.HIP
                udtStyleText.PantLenOption = "Pant"
                udtStyle.SkirtLenOption = SkirtLength.TO_KNEE
                udtStyleText.SkirtLenOption = "Knee"

                udtStyle.PantLegStyle = PantStyleType.SLIM_TROUSER
                udtStyleText.PantLegStyle = "Slim Cut"
            ' Jumpsuits pair a front zipper on the upper and lower parts, labelled "Single
            ' Breasted", with no back closure and no waistline. Pant length is reset to hip but
            ' skirt length is left as it was.
            Case GarmentTypes.JumpsuitStyle
                udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                udtStyleText.UClosure = "Single Breasted"
                udtStyle.BClosure = ClosureType.NO_CLOSURE
                udtStyleText.BClosure = "No Closure"
                udtStyle.LClosure = CloseOpen_Renamed.CF_ZIPPER
                udtStyleText.LClosure = "Single Breasted"
                udtStyle.ULength = UpperLength.NO_WAISTLINE
                udtStyleText.ULength = "No Waistline"

                udtStyle.PantLenOption = PantLength.HIP
                udtStyleText.PantLenOption = "Pant"

                udtStyle.PantLegStyle = PantStyleType.SLIM_TROUSER
                udtStyleText.PantLegStyle = "Slim Cut"
            ' Only the UStyle label depends on the mannequin's BodyType; the enum stays CLASSIC in
            ' all three cases. Any other body type keeps the "Classic" label from the defaults,
            ' and no closure or length field is set for robes.
            Case GarmentTypes.BathRobe
                '
                ' Reset style per mannequin type
                '
                Select Case udtGlobal.BodyType
                    Case GarmentElementIndex.Misses
                        udtStyle.UStyle = CameoStyleType.CLASSIC
                        udtStyleText.UStyle = "Bath Wrap"
                    Case GarmentElementIndex.Petite
                        udtStyle.UStyle = CameoStyleType.CLASSIC
                        udtStyleText.UStyle = "Neck Tie"
                    Case GarmentElementIndex.Teen
                        udtStyle.UStyle = CameoStyleType.CLASSIC
                        udtStyleText.UStyle = "Sun Hat"
                End Select
            ' Dresses get the same closures and waistline as jumpsuits and the Case Else branch.
            ' They differ from Case Else only in the sheath length, which here is knee and there
            ' is to-waist.
            Case GarmentTypes.DressStyle
                '
                ' Change to waist length with no closure
                ' Should always keep this so don't get length conflcits
                '
                udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                udtStyleText.UClosure = "Single Breasted"
                udtStyle.BClosure = ClosureType.NO_CLOSURE
                udtStyleText.BClosure = "No Closure"
                udtStyle.LClosure = CloseOpen_Renamed.CF_ZIPPER
                udtStyleText.LClosure = "Single Breasted"
                udtStyle.ULength = UpperLength.NO_WAISTLINE
                udtStyleText.ULength = "No Waistline"
                '
                ' Reset length to default waist length
                '
                udtStyle.SheathLenOption = SheathLength.TO_KNEE
                udtStyleText.SheathLenOption = "Knee"
            ' Shirts and blouses switch to no closures and an unfitted body. UStyle, LStyle,
            ' FDarts and InsetPleats change only in their labels, and their enums keep the
            ' defaults. The style-dependent routines below therefore see "Shirt" through
            ' udtStyleText.UStyle.
            Case GarmentTypes.BlouseStyle, GarmentTypes.ShirtStyle
                udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                udtStyle.LClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                udtStyle.ULength = UpperLength.NO_WAISTLINE
                udtStyle.WaistFit = WaistFitType.UNFITTED
                udtStyle.ArmholeType = ArmholeType.SET_IN
                ' LappedShoulder is assigned only in this branch, so for other garment types it
                ' keeps its previous value.
                udtStyle.LappedShoulder = False

                udtStyleText.UStyle = "Shirt"
                udtStyleText.UClosure = "No Closure"
                udtStyleText.LClosure = "No Closure"
                udtStyleText.FDarts = "No Style Line"
                udtStyleText.WaistFit = "Unfitted"
                udtStyleText.ULength = "No Waistline"
                udtStyleText.LStyle = "Gathered"
                udtStyleText.InsetPleats = "Sideseam"
                '
            Case GarmentTypes.BraStyle
                '
                ' Reset all options for underwire bra
                '
                udtStyle.UStyle = CameoStyleType.CLASSIC
                ' Bras get a full underwire set: straight styleline, full lower band, back hooks,
                ' horizontal two-piece cup seams, full upper cup, soft-cup back labelled "Scoop"
                ' and hip-cut leg. Each of these is written with its label.
                udtStyleText.UStyle = "Underwire Bra"

                udtStyle.Styleline = Stylelines.STRAIGHT
                udtStyleText.Styleline = "Straight"

                udtStyle.BraLowerBand = UnderwireBraLowerBandType.FULL_BAND
                udtStyleText.BraLowerBand = "Full Band"

                udtStyle.BraClosure = UnderwireBraClosureType.BACK_HOOKS
                udtStyleText.BraClosure = "Back Hooks"

                udtStyle.BraCupSeam = UnderwireBraCupSeamType.HORIZONTAL_CUP_CUT
                udtStyleText.BraCupSeam = "Horizontal Cut"

                udtStyle.StrapStyle = StrapStyleType.STRAIGHT_STRAP
                udtStyleText.StrapStyle = "Straight"

                udtStyle.BraNumCupSeams = UnderwireBraNumCupSeamsType.TWO_PIECE_CUP
                udtStyleText.BraNumCupSeams = "Two Piece Cup"

                udtStyle.BraUpperCupStyle = BraUpperCupStyleType.FULL_CUP
                udtStyleText.BraUpperCupStyle = "Full Cup"

                udtStyle.BraBackStyle = BraBackStyleType.SOFTCUP
                udtStyleText.BraBackStyle = "Scoop"

                udtStyle.LeotardLegStyle = LeotardLegStyleType.HIP_CUT
                udtStyleText.LeotardLegStyle = "Hip Cut"

                '
                ' Change to waist length with no closure
                ' Should always keep this so don't get length conflcits
                '
                udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                ' UClosure is set above without a matching label, so udtStyleText.UClosure keeps
                ' its prior text. Mastectomy and NursingStyle are cleared, and CrotchPanel is
                ' switched on.
                udtStyle.Mastectomy = False
                udtStyle.NursingStyle = False
                udtStyle.CrotchPanel = True

            ' Panties restate many of the defaults explicitly and then add garment-specific
            ' values. These are no skirt, no lower darts, no front or back styleline, fitted
            ' waist, hip-cut leg, hip pant length and a crotch panel. Closures are set on the
            ' upper and lower parts but not the back.
            Case GarmentTypes.PantyStyle
                udtStyle.UStyle = CameoStyleType.CLASSIC
                udtStyleText.UStyle = "Classic"

                udtStyle.FNeckline = FrontNecklineStyle.JEWEL_SCOOP
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = BackNecklineStyle.JEWEL_SCOOP
                udtStyleText.BNeckline = "Jewel"

                udtStyle.ULength = UpperLength.NO_WAISTLINE
                udtStyleText.ULength = "No Waistline"

                udtStyle.CbBackStyle = BackStyleType.STRAIGHT
                udtStyleText.CbBackStyle = "Straight"

                udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                udtStyleText.UClosure = "No Closure"
                udtStyle.LClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                udtStyleText.LClosure = "No Closure"

                udtStyle.WaistFit = WaistFitType.FITTED
                udtStyleText.WaistFit = "Fitted"

                udtStyle.LDarts = LowerDartOption.NO_DARTS
                udtStyleText.LDarts = "None"

                udtStyle.BodiceStyle = BodiceStyleType.CLASSIC
                udtStyleText.BodiceStyle = "Classic"

                udtStyle.LeotardLegStyle = LeotardLegStyleType.HIP_CUT
                udtStyleText.LeotardLegStyle = "Hip Cut"

                udtStyle.LStyle = LowerStyle.NO_SKIRT
                udtStyleText.LStyle = "No Skirt"

                udtStyle.FDarts = FrontDartOption.NO_STYLELINE
                udtStyleText.FDarts = "No Styleline"
                udtStyle.BDarts = BackDartOption.NO_STYLELINE
                udtStyleText.BDarts = "No Styleline"

                udtStyle.SleeveStyle = SleeveType.NO_SLEEVE
                udtStyleText.SleeveStyle = "No Sleeve"
                udtStyle.SleeveCuff = CuffTypes.NO_CUFF
                udtStyleText.SleeveCuff = "No Cuff"
                udtStyle.SleeveSeam = SleeveSeamType.TAPERED
                udtStyleText.SleeveSeam = "Tapered"
                udtStyle.SleeveHemShape = SleeveHemType.STRAIGHT
                udtStyleText.SleeveHemShape = "Straight"
                udtStyle.SleeveGodetStyle = GodetStyleType.TRIANGLE
                udtStyleText.SleeveGodetStyle = "Triangle"

                udtStyle.ArmholeType = ArmholeType.SET_IN

                udtStyle.CollarStyle = CollarStyleType.NO_COLLAR
                udtStyleText.CollarStyle = "No Collar"

                udtStyle.CollarStyleLine = CollarStyleLineType.STRAIGHT
                udtStyleText.CollarStyleLine = "Straight"

                udtStyle.PantLenOption = PantLength.HIP
                udtStyleText.PantLenOption = "Pant"

                udtStyle.PantLegStyle = PantStyleType.SLIM_TROUSER
                udtStyleText.PantLegStyle = "Slim Cut"
                udtStyle.CrotchPanel = True

            ' Leotards use a gathered tank armhole and no closures anywhere, with briefs as the
            ' panty style and a crotch panel. The neckline labels become "Scoop", but the
            ' FNeckline and BNeckline enums keep the jewel-scoop defaults. The "Maillot" label is
            ' what the later routines match.
            Case GarmentTypes.LeotardStyle
                udtStyle.ArmholeType = ArmholeType.GATHERED_TANK
                udtStyle.UStyle = CameoStyleType.CLASSIC
                udtStyleText.UStyle = "Maillot"

                udtStyle.BodiceStyle = BodiceStyleType.CLASSIC
                udtStyleText.BodiceStyle = "Tank"

                udtStyle.FDarts = FrontDartOption.NO_STYLELINE
                udtStyleText.FDarts = "None"
                udtStyle.BDarts = BackDartOption.NO_STYLELINE
                udtStyleText.BDarts = "None"

                udtStyle.LStyle = LowerStyle.NO_SKIRT
                udtStyleText.LStyle = "No Skirt"
                udtStyle.PantyStyle = PantyStyleType.BRIEFS
                udtStyleText.PantyStyle = "Briefs"

                udtStyle.ULength = UpperLength.NO_WAISTLINE
                udtStyleText.ULength = "No Waistline"

                udtStyle.LDarts = LowerDartOption.NO_DARTS
                udtStyleText.LDarts = "None"

                udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                udtStyle.BClosure = ClosureType.NO_CLOSURE
                udtStyle.LClosure = CloseOpen_Renamed.CF_NO_CLOSURE

                udtStyle.LeotardLegStyle = LeotardLegStyleType.HIP_CUT
                udtStyleText.LeotardLegStyle = "Hip Cut"

                udtStyle.FWaistStyle = WaistStyleType.STRAIGHT
                udtStyle.BWaistStyle = WaistStyleType.STRAIGHT

                udtStyle.CrotchPanel = True

                udtStyleText.UClosure = "No Closure"
                udtStyleText.BClosure = "No Closure"
                udtStyleText.LClosure = "No Closure"

                udtStyleText.FNeckline = "Scoop"
                udtStyleText.BNeckline = "Scoop"

            ' Any garment type not listed above falls here. It gets the jumpsuit/dress closure set
            ' and a to-waist sheath length labelled "Short".
            Case Else
                '
                ' Change to waist length with no closure
                ' Should always keep this so don't get length conflcits
                '
                udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                udtStyleText.UClosure = "Single Breasted"
                udtStyle.BClosure = ClosureType.NO_CLOSURE
                udtStyleText.BClosure = "No Closure"
                udtStyle.LClosure = CloseOpen_Renamed.CF_ZIPPER
                udtStyleText.LClosure = "Single Breasted"
                udtStyle.ULength = UpperLength.NO_WAISTLINE
                udtStyleText.ULength = "No Waistline"

                udtStyle.SheathLenOption = SheathLength.TO_WAIST
                udtStyleText.SheathLenOption = "Short"
                '
        End Select
    End Sub
    ''' <summary>
    ''' Clears the saved style name only when bEnabled is True; with False, the name stays as it
    ''' was.
    ''' </summary>
    Friend Sub ResetStyleName(ByVal bEnabled As Boolean)
        If bEnabled Then
            udtStyle.StyleName = ""
        End If
    End Sub
    ''' <summary>
    ''' Only pants and boy shorts are affected: a casing waistline gives an unfitted waist, and
    ''' every other LWaist value gives a fitted one. For other garment types WaistFit and its label
    ''' are left untouched.
    ''' </summary>
    Friend Sub ResetWaistFit()
        Select Case giGarmentType
            Case GarmentTypes.PantStyle, GarmentTypes.BoyShortStyle
                Select Case udtStyle.LWaist
                    Case LowerWaistline.CASING
                        udtStyle.WaistFit = WaistFitType.UNFITTED
                        udtStyleText.WaistFit = "Unfitted"
                    Case Else
                        udtStyle.WaistFit = WaistFitType.FITTED
                        udtStyleText.WaistFit = "Fitted"
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Chooses front darts from the upper style label, the yoke settings, the front neckline and
    ''' the upper length. Some paths leave FDarts unchanged, so the result can depend on the value
    ''' it had before the call.
    ''' </summary>
    Friend Sub ResetFrontDartOption()
        '
        ' Change front darts to lift CF corner
        '
        Try
            '
            With udtStyle

                ' This is string matching on the display label, so a style is handled here only if
                ' its label text equals one of these strings exactly; an unlisted label falls to
                ' Case Else.
                Select Case udtStyleText.UStyle
                    Case "Yoked"
                        ' With a front yoke, an across-style yoke seam removes the darts first.
                        ' The second Select then keeps only no-styleline, side or
                        ' shoulder-princess, and anything else becomes side. For example, a yoked
                        ' style with a curved-across seam ends with no darts.
                        If .FYoke Then

                            Select Case .YokeSeam
                                Case YokeSeamType.STRAIGHT_ACROSS, YokeSeamType.CURVED_ACROSS, YokeSeamType.POINTED_ACROSS
                                    .FDarts = FrontDartOption.NO_STYLELINE
                                    udtStyleText.FDarts = "No Darts"
                            End Select
                            Select Case .FDarts
                                '
                                Case FrontDartOption.NO_STYLELINE, FrontDartOption.SIDE, FrontDartOption.SHOULDER_PRINCESS
                                Case Else
                                    .FDarts = FrontDartOption.SIDE
                                    udtStyleText.FDarts = "Side"
                            End Select
                        Else
                            ' Without a front yoke, only bralette length changes anything, forcing
                            ' side darts; any other length keeps the previous FDarts.
                            If .ULength = UpperLength.BRALETTE_LENGTH Then
                                .FDarts = FrontDartOption.SIDE
                                udtStyleText.FDarts = "Side"
                            End If
                        End If
                    ' Every style in this list gets no front darts, whatever the neckline or
                    ' length.
                    Case "Dress Shirt", "Inset Yoke", "Casual", "Casual Shirt", "Straight Arm", "Tank",
                        "Trench Coat", "Kimono Robe", "Oversized Shirt", "Caftan", "Bolero Vest", "Tie Front", "Waistband",
                        "Bib Top", "Box", "Cape", "Peasant", "Oversized", "Panel", "Jeans",
                        "Bolero", "Shrug", "Overalls", "Coveralls", "Belted", "Hoodie", "Asymmetrical", "Hooded Wrap",
                        "Capelet", "Swing Cape", "Motorcycle", "Layered Cape", "Crossover Wrap", "Poncho",
                        "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape", "Evening Cloak",
                        "Classic Vest", "Pinafore Vest",
                        "Tie Top", "Jumper", "Dolman", "Kimono",
                        "Chemise", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                        '
                        .FDarts = FrontDartOption.NO_STYLELINE
                        udtStyleText.FDarts = "No Darts"
                    ' For these two styles, a U-shape or shell neckline wins and gives neckline
                    ' darts. Otherwise the length decides. For example, "Tee Shirt" with a jewel
                    ' neckline gets side darts at bralette or polo-mini length and no darts at any
                    ' other length.
                    Case "Tee Shirt", "Side Placket"
                        '
                        Select Case .FNeckline
                            Case FrontNecklineStyle.U_SHAPE, FrontNecklineStyle.SHELLNeck
                                .FDarts = FrontDartOption.NECKLINE
                                udtStyleText.FDarts = "Neckline"
                            Case Else
                                '
                                If .ULength = UpperLength.BRALETTE_LENGTH Or .ULength = UpperLength.POLOMINI_LENGTH Then
                                    .FDarts = FrontDartOption.SIDE
                                    udtStyleText.FDarts = "Side"
                                Else
                                    .FDarts = FrontDartOption.NO_STYLELINE
                                    udtStyleText.FDarts = "No Darts"
                                End If
                        End Select
                    ' These labels map to one fixed dart option each, regardless of neckline or
                    ' length.
                    Case "Strapless"
                        '
                        .FDarts = FrontDartOption.SHOULDER_PRINCESS
                        udtStyleText.FDarts = "Shoulder Princess"
                    Case "Victorian"
                        '
                        .FDarts = FrontDartOption.LOW_PRINCESS_VICTORIAN
                        udtStyleText.FDarts = "Neckline Princess"
                    Case "Swing", "Tent"
                        '
                        .FDarts = FrontDartOption.BLOUSON
                        udtStyleText.FDarts = "Blouson"
                    Case "Yoked Swing"
                        '
                        .FDarts = FrontDartOption.SHOULDER
                        udtStyleText.FDarts = "Shoulder"
                    Case "Twist"
                        '
                        .FDarts = FrontDartOption.CF
                        udtStyleText.FDarts = "Center"
                    ' Any other style checks the neckline first and then the length. At bralette
                    ' or polo-mini length the label picks the darts; for example, "Halter" gives
                    ' waist darts and "Off Shoulder" gives shoulder princess. A label not listed
                    ' in that inner Select leaves FDarts as it was. At any other length the result
                    ' is side darts.
                    Case Else
                        Select Case .FNeckline
                            Case FrontNecklineStyle.U_SHAPE, FrontNecklineStyle.SHELLNeck
                                .FDarts = FrontDartOption.NECKLINE
                                udtStyleText.FDarts = "Neckline"
                            Case Else
                                '
                                Select Case .ULength
                                    Case UpperLength.BRALETTE_LENGTH, UpperLength.POLOMINI_LENGTH
                                        Select Case udtStyleText.UStyle
                                            Case "Classic", "Sleeveless", "One Shoulder"
                                                .FDarts = FrontDartOption.SHOULDER
                                                udtStyleText.FDarts = "Shoulder"
                                            Case "Off Shoulder"
                                                .FDarts = FrontDartOption.SHOULDER_PRINCESS
                                                udtStyleText.FDarts = "Shoulder Princess"
                                            Case "Halter", "Strapped"
                                                .FDarts = FrontDartOption.WAIST
                                                udtStyleText.FDarts = "Waist"
                                            Case "Strapless", "Twist"
                                            Case "Bib Top", "Yoked", "Dolman", "Kimono", "Jumper", "Tie Top", "Sundress", "Tee Shirt"
                                                .FDarts = FrontDartOption.NO_STYLELINE
                                                udtStyleText.FDarts = "No Darts"
                                        End Select
                                    Case Else
                                        .FDarts = FrontDartOption.SIDE
                                        udtStyleText.FDarts = "Side"
                                End Select
                        End Select
                End Select
                '
            End With
        Catch ex As System.Exception
            ' The routine name is read through reflection so GeneralError can report where the
            ' failure happened. Exit Sub then returns with any fields already assigned left in
            ' place, since nothing is rolled back.
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Sets back darts in stages, and each later stage can overwrite an earlier one: style label
    ''' first, then the front-dart value, then the front neckline, then the back neckline, and
    ''' finally a range check. Because it reads udtStyle.FDarts, calling ResetFrontDartOption first
    ''' changes what this routine produces.
    ''' </summary>
    Friend Sub ResetBackDartOption()

        Try
            '
            Select Case udtStyleText.UStyle
                ' Every style in this list starts with no back darts; the later stages can still
                ' change that.
                Case "Bias Cut Slip", "Dolman", "Kimono", "Jumper", "Tie Top", "Sundress", "Tee Shirt",
                    "Trench Coat", "Dress Shirt", "Halter", "Casual", "Casual Shirt", "Straight Arm", "Tank", "Bolero", "Tie Front",
                    "Waistband", "Cape", "Peasant", "Bustier", "Caftan", "Bolero Vest", "Bib Top", "Yoked Swing",
                    "Oversized Shirt", "Oversized", "Panel", "Jeans", "Shrug", "Overalls", "Coveralls",
                    "Hoodie", "Asymmetrical", "Hooded Wrap", "Sleeveless",
                    "Strapped", "Off Shoulder", "Empire Sundress", "Camisole", "Empire Peasant",
                    "Capelet", "Swing Cape", "Motorcycle", "Layered Cape", "Crossover Wrap", "Poncho", "Warm Up",
                    "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape", "Evening Cloak",
                    "Chemise", "Kimono Robe", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                    udtStyle.BDarts = BackDartOption.NO_STYLELINE
                    udtStyleText.BDarts = "No Darts"

                ' For yoked styles, a wave-across seam removes back darts. Any other seam keeps
                ' the current value if it is no-styleline, shoulder or shoulder princess, and
                ' anything else is replaced by no darts.
                Case "Yoked"
                    '
                    Select Case udtStyle.YokeSeam
                        Case YokeSeamType.WAVE_ACROSS
                            udtStyle.BDarts = BackDartOption.NO_STYLELINE
                            udtStyleText.BDarts = "No Darts"
                        Case Else
                            '
                            ' Don't change back darts except for derty datra
                            '
                            Select Case udtStyle.BDarts
                                '
                                Case BackDartOption.NO_STYLELINE, _
                                        BackDartOption.SHOULDER, BackDartOption.SHOULDER_PRINCESS
                                Case Else
                                    udtStyle.BDarts = BackDartOption.NO_STYLELINE
                                    udtStyleText.BDarts = "No Darts"
                            End Select
                    End Select
                Case "Strapless"
                    '
                    udtStyle.BDarts = BackDartOption.SHOULDER_PRINCESS
                    udtStyleText.BDarts = "Shoulder Princess"
                Case "Victorian"
                    '
                    udtStyle.BDarts = BackDartOption.LOW_PRINCESS_VICTORIAN
                    udtStyleText.BDarts = "Neckline Princess"
                ' Any style not matched above defaults to shoulder darts.
                Case Else
                    '
                    udtStyle.BDarts = BackDartOption.SHOULDER
                    udtStyleText.BDarts = "Shoulder"
            End Select
            '
            Select Case udtStyle.FDarts
                ' Blouson front darts force shoulder back darts, overriding the style stage. For
                ' example, "Tee Shirt" would first get no darts, but if FDarts is blouson it ends
                ' with shoulder darts unless a neckline stage below removes them.
                Case FrontDartOption.BLOUSON
                    udtStyle.BDarts = BackDartOption.SHOULDER
                    udtStyleText.BDarts = "Shoulder"
            End Select
            '
            Select Case udtStyle.FNeckline
                ' These front necklines remove back darts whatever the earlier stages chose. For
                ' example, "Strapless" first gets shoulder princess, and a deep-V front neckline
                ' then turns that into no darts.
                Case FrontNecklineStyle.SHORT_V, FrontNecklineStyle.DEEP_V, _
                    FrontNecklineStyle.SHIRT_COLLAR, FrontNecklineStyle.FRENCH, _
                    FrontNecklineStyle.HEART_SHAPED, _
                    FrontNecklineStyle.OFF_SHOULDER, FrontNecklineStyle.SHOULDER_BOAT, _
                    FrontNecklineStyle.MANDARIN
                    udtStyle.BDarts = BackDartOption.NO_STYLELINE
                    udtStyleText.BDarts = "No Darts"
            End Select
            Select Case udtStyle.BNeckline
                Case BackNecklineStyle.FRENCH
                    udtStyle.BDarts = BackDartOption.NO_STYLELINE
                    udtStyleText.BDarts = "No Darts"
            End Select
            '
            ' skip invalid back dart options
            '
            If udtStyle.BDarts > BackDartOption.NO_STYLELINE And udtStyle.BDarts < BackDartOption.SHOULDER_PRINCESS Then
                udtStyle.BDarts = BackDartOption.NO_STYLELINE
                udtStyleText.BDarts = "No Darts"
            End If

        Catch ex As System.Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Resets the front neckline after a style change. A few labels keep the current neckline when
    ''' it is already in their allowed set, and every other style is forced to jewel.
    ''' </summary>
    Friend Sub ResetFrontNecklineOption()

        Try
            '
            Select Case udtStyleText.UStyle

                Case "Twist", "Belted"
                    udtStyle.FNeckline = FrontNecklineStyle.STRAIGHT
                    udtStyleText.FNeckline = "Straight Vee"

                Case "Sundress"
                    '
                    Select Case udtStyle.FNeckline
                        ' For "Sundress", a straight or block neckline is kept and anything else
                        ' becomes straight, with the label "Straight Vee".
                        Case FrontNecklineStyle.STRAIGHT, FrontNecklineStyle.BLOCK_NECKLINE
                        Case Else
                            udtStyle.FNeckline = FrontNecklineStyle.STRAIGHT
                            udtStyleText.FNeckline = "Straight Vee"
                    End Select
                Case "Strapped" ' includes camisole, bustier & empire sundress
                    '
                    Select Case udtStyle.FNeckline
                        Case FrontNecklineStyle.SCOOP,
                                FrontNecklineStyle.STRAIGHT,
                                FrontNecklineStyle.SHORT_V,
                                FrontNecklineStyle.DEEP_U,
                                FrontNecklineStyle.BOAT,
                                FrontNecklineStyle.FRENCH, FrontNecklineStyle.HEART_SHAPED,
                                FrontNecklineStyle.BLOCK_NECKLINE, FrontNecklineStyle.SQUARE_NECK
                        ' Any neckline outside the strapped set, and for "Off Shoulder" anything
                        ' other than scoop or straight, falls back to scoop.
                        Case Else
                            udtStyle.FNeckline = FrontNecklineStyle.SCOOP
                            udtStyleText.FNeckline = "Scoop"
                    End Select
                Case "Off Shoulder"
                    Select Case udtStyle.FNeckline
                        Case FrontNecklineStyle.SCOOP, FrontNecklineStyle.STRAIGHT
                        Case Else
                            udtStyle.FNeckline = FrontNecklineStyle.SCOOP
                            udtStyleText.FNeckline = "Scoop"
                    End Select
                Case Else

                    ' The neckline is about to become jewel. ResetFrontClosureOption accepts a
                    ' placket, tie strip, hook-and-eye or wrap closure only with its own matching
                    ' neckline, so these closures are switched to the zipper labelled "Single
                    ' Breasted" first.
                    Select Case udtStyle.UClosure
                        Case CloseOpen.BUTTON_PLACKET, CloseOpen.TIE_STRIP, _
                                CloseOpen.HOOK_EYE, CloseOpen.RAP
                            udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                    '
                    udtStyle.FNeckline = FrontNecklineStyle.JEWEL_SCOOP
                    udtStyleText.FNeckline = "Jewel"
            End Select

        Catch ex As System.Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Picks the back neckline from the style label alone, without a Try block. The STRAIGHT enum
    ''' is labelled "Scoop" here, and every unlisted style gets jewel.
    ''' </summary>
    Friend Sub ResetBackNecklineOption()
        Select Case udtStyleText.UStyle
            Case "Victorian"
                '
                udtStyle.BNeckline = BackNecklineStyle.JEWEL_SCOOP
                udtStyleText.BNeckline = "Jewel"
            Case "Corset 3"
                '
                udtStyle.BNeckline = BackNecklineStyle.SQUARENeck
                udtStyleText.BNeckline = "Square"
            Case "Corset 5", "Strapped", "Off Shoulder"
                '
                udtStyle.BNeckline = BackNecklineStyle.STRAIGHT
                udtStyleText.BNeckline = "Scoop"
            Case Else
                '
                udtStyle.BNeckline = BackNecklineStyle.JEWEL_SCOOP
                udtStyleText.BNeckline = "Jewel"
        End Select
    End Sub
    ''' <summary>
    ''' Chooses the front closure through a series of overrides: style label, then collar, then
    ''' front neckline, then pointed hem, then closure/neckline compatibility. The result is finally
    ''' copied to the lower closure. A later stage wins when it matches, so the same style can end
    ''' with different closures depending on its neckline and hem.
    ''' </summary>
    Friend Sub ResetFrontClosureOption()
        '
        ' Fix closure optiona for new style
        '
        Try
            Select Case udtStyleText.UStyle
                Case "Peasant", "Waistband", "Twist", "Shrug", "Bolero Vest", "Kimono Robe",
                    "Belted", "Hoodie", "Asymmetrical", "Hooded Wrap", "Bolero", "Scarf Wrap",
                    "Bustier", "Wrap", "Bias Cut Slip", "Pleated", "Asian", "Criss Cross",
                    "Wench Cape", "Layered Cape", "Crossover Wrap",
                    "Deco Cape", "Pleated Capelet", "Petal Capelet",
                    "Camisole", "Empire Peasant", "Empire Sundress", "Chemise",
                    "Mock Wrap", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                    udtStyle.UClosure = CloseOpen.NO_CLOSURE
                    udtStyleText.UClosure = "No Closure"
                Case "One Shoulder"
                    udtStyle.UClosure = CloseOpen.SIDE_ZIPPER
                    udtStyleText.UClosure = "Side Zipper"
                ' Worked case: "Dress Shirt" with a gentleman's collar neckline gets the zipper
                ' here and keeps it through the later stages. With a straight neckline it gets the
                ' button placket here, and the neckline stage below then turns it back into the
                ' zipper.
                Case "Dress Shirt"
                    '
                    ' Shirt thing hidden plackets & cuffs
                    '
                    '
                    If udtStyle.FNeckline = FrontNecklineStyle.GENTLEMANS_COLLAR Then
                        udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                        udtStyleText.UClosure = "Single Breasted"
                    Else
                        udtStyle.UClosure = CloseOpen_Renamed.CF_BUTTON_PLACKET
                        udtStyleText.UClosure = "Button Placket"
                    End If
            End Select
            '
            Select Case udtStyle.CollarStyle
                ' Collar choices override the style stage. A French baby collar gives a front
                ' opening, and the listed band and jewel-type collars remove the front closure.
                Case CollarStyleType.FRENCH_BABY
                    udtStyle.UClosure = CloseOpen_Renamed.FRONT_OPENING
                    udtStyleText.UClosure = "Front Opening"
                Case CollarStyleType.JEWEL, CollarStyleType.MANDARIN, _
                    CollarStyleType.PANEL, CollarStyleType.PLAIN_BAND, CollarStyleType.PETER_PAN, _
                    CollarStyleType.SHAPED_BAND_HIGH, CollarStyleType.SHAPED_BAND_LOW
                    udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                    udtStyleText.UClosure = "No Closure"
            End Select
            '
            Select Case udtStyle.FNeckline
                ' The front neckline limits which closures can remain. Victorian necklines replace
                ' no-closure, side zipper, hook-and-eye or placket with the zipper. The put-on
                ' Victorian and heart-shaped necklines replace the lapped zipper, hook-and-eye or
                ' placket with the zipper. The listed plain necklines replace hook-and-eye or
                ' placket with the zipper. Sweetheart, off-shoulder, boat, U-shape and shell
                ' necklines remove the closure entirely.
                Case FrontNecklineStyle.BACK_TIE_VICTORIAN, FrontNecklineStyle.VICTORIAN
                    Select Case udtStyle.UClosure
                        Case CloseOpen_Renamed.CF_NO_CLOSURE, CloseOpen_Renamed.CF_SIDE_ZIPPER, _
                                CloseOpen_Renamed.CF_HOOK_EYE, CloseOpen_Renamed.CF_BUTTON_PLACKET
                            udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                Case FrontNecklineStyle.PUT_ON_VICTORIAN, FrontNecklineStyle.PUT_ON_VICTORIAN_LADY, _
                    FrontNecklineStyle.DEEP_PUT_ON_VICTORIAN, FrontNecklineStyle.HEART_SHAPED, _
                    FrontNecklineStyle.DEEP_PUT_ON_VICTORIAN_LADY
                    Select Case udtStyle.UClosure
                        Case CloseOpen_Renamed.CF_LAP_ZIPPER, CloseOpen_Renamed.CF_HOOK_EYE, CloseOpen_Renamed.CF_BUTTON_PLACKET
                            udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                Case FrontNecklineStyle.STRAIGHT, _
                    FrontNecklineStyle.DEEP_U, _
                    FrontNecklineStyle.DEEP_V, _
                    FrontNecklineStyle.SHIRT_COLLAR, FrontNecklineStyle.TURTLENeck, FrontNecklineStyle.FRENCH, _
                    FrontNecklineStyle.SQUARE_NECK, FrontNecklineStyle.mockTURTLE_NECK, FrontNecklineStyle.GENTLEMANS_COLLAR
                    If udtStyle.UClosure = CloseOpen_Renamed.CF_HOOK_EYE Or udtStyle.UClosure = CloseOpen_Renamed.CF_BUTTON_PLACKET Then
                        udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                        udtStyleText.UClosure = "Single Breasted"
                    End If

                Case FrontNecklineStyle.SWEETHEART,
                    FrontNecklineStyle.OFF_SHOULDER, FrontNecklineStyle.SHOULDER_BOAT,
                    FrontNecklineStyle.U_SHAPE, FrontNecklineStyle.SHELLNeck
                    udtStyle.UClosure = CloseOpen_Renamed.CF_NO_CLOSURE
                    udtStyleText.UClosure = "No Closure"

            End Select
            '
            Select Case udtStyle.HemShape
                ' A pointed hem overrides every earlier stage and sets the snap value, labelled
                ' "Front Zipper".
                Case HemShapeType.POINTED
                    udtStyle.UClosure = CloseOpen_Renamed.CF_SNAP
                    udtStyleText.UClosure = "Front Zipper"
            End Select
            '
            ' Make sure placket types & Neckline styles are compatible
            '
            Select Case udtStyle.UClosure
                ' These closures are kept only with their matching neckline: wrap with the wrap
                ' neckline, tie strip with the tie-wrap neckline, button placket with the
                ' gentleman's collar and hook-and-eye with the billow collar. Any other pairing
                ' falls back to the zipper.
                Case CloseOpen.RAP
                    If Not udtStyle.FNeckline = FrontNecklineStyle.RAPNeck Then
                        udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case CloseOpen.TIE_STRIP
                    If Not udtStyle.FNeckline = FrontNecklineStyle.TIE_WRAP_NECKLINE Then
                        udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case CloseOpen.BUTTON_PLACKET
                    If Not udtStyle.FNeckline = FrontNecklineStyle.GENTLEMANS_COLLAR Then
                        udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case CloseOpen.HOOK_EYE
                    If Not udtStyle.FNeckline = FrontNecklineStyle.BILLOW_COLLAR Then
                        udtStyle.UClosure = CloseOpen_Renamed.CF_ZIPPER
                        udtStyleText.UClosure = "Single Breasted"
                    End If
            End Select
            '
            udtStyle.LClosure = udtStyle.UClosure
            udtStyleText.LClosure = udtStyleText.UClosure
            '
        Catch ex As System.Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Chooses the back closure in stages. Victorian and bustier styles get a back zipper and all
    ''' others get none. A pointed hem then forces the zipper, and the train stage runs last.
    ''' </summary>
    Friend Sub ResetBackClosureOption()
        '
        ' Fix closure optiona for new style
        '
        Try
            Select Case udtStyleText.UStyle
                Case "Victorian", "Bustier"
                    udtStyle.BClosure = ClosureType.BACK_ZIPPER
                    udtStyleText.BClosure = "Back Zipper"
                Case Else
                    udtStyle.BClosure = ClosureType.NO_CLOSURE
                    udtStyleText.BClosure = "No Closure"
            End Select
            '
            ' block effects all garment types, not just shirt things
            '
            Select Case udtStyle.HemShape
                ' This applies to every style: a pointed hem gives a back zipper even when the
                ' style stage chose no closure.
                Case HemShapeType.POINTED
                    udtStyle.BClosure = ClosureType.BACK_ZIPPER
                    udtStyleText.BClosure = "Back Zipper"
            End Select
            '
            Select Case udtStyle.BNeckline
                Case BackNecklineStyle.RAPNeck, BackNecklineStyle.DEEP_SQUARE
                    Select Case udtStyle.BClosure
                        Case ClosureType.NO_CLOSURE
                        Case ClosureType.BACK_ZIPPER
                            udtStyle.BClosure = ClosureType.BACK_ZIPPER
                            udtStyleText.BClosure = "Back Zipper"
                    End Select
            End Select
            '
            If udtStyle.TrainStyle = TrainTypes.NERAC_TRAIN Then
                If Not udtStyle.BClosure = ClosureType.BACK_ZIPPER Then
                    udtStyle.BClosure = ClosureType.NO_CLOSURE
                    udtStyleText.BClosure = "No Closure"
                End If
            End If

        Catch ex As System.Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' While a saved style is being loaded (gbLoadStyle True), the collar from that style is kept.
    ''' Otherwise the collar is cleared so a new style starts without one.
    ''' </summary>
    Friend Sub ResetCollarOption()
        '
        ' Only reset if not loading a new style
        '
        If gbLoadStyle = False Then
            udtStyle.CollarStyle = CollarStyleType.NO_COLLAR
            udtStyleText.CollarStyle = "No Collar"
        End If

    End Sub
    ''' <summary>
    ''' Uses the same load guard as the collar reset: sleeves are cleared only when no saved style
    ''' is being loaded.
    ''' </summary>
    Friend Sub ResetSleeveOption()
        '
        ' Only reset if not loading a new style
        '
        If gbLoadStyle = False Then
            udtStyle.SleeveStyle = SleeveType.NO_SLEEVE
            udtStyleText.SleeveStyle = "No Sleeve"
        End If

    End Sub
End Module
