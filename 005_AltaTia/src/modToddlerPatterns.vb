''' <summary>
''' Builds the toddler pattern drawings on the shared CAD canvas gActiveCAD by choosing drafting
''' routines from the current style selections held in udtStyle, udtStyleText and udtSetting. Each
''' entry point hides the canvas, clears it (the cuff routine excepted), calls the routines that
''' match the selected garment, collar, sleeve, pocket or cuff, then shows the canvas again only for
''' the Advanced interface or when gbReleaseMode is off. DrawToddlers runs in a fixed order: garment
''' pieces, waistbands, hem finishes, then sloper overlays, so later pieces join a drawing that
''' already holds the garment. DrawToddlerSleeve ends by calling DrawToddlerSleeveCuffs, which adds
''' cuffs to the sleeve drawing without clearing it.
''' </summary>
Module modToddlerPatterns
    ''' <summary>
    ''' Draws the main pattern pieces for the selected toddler style, keyed on the style text
    ''' udtStyleText.UStyle compared as exact strings; a style name matching no case leaves the
    ''' canvas cleared, and only the later waistband, hem and sloper steps can add to it.
    ''' </summary>
    Friend Sub DrawToddlers()
        ' The canvas is hidden before it is cleared and redrawn, and made visible again at the end
        ' only under the interface and release-mode test.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        Select Case udtStyleText.UStyle
            Case "Shirt", "Tee Shirt", "Tank", "Sweatshirt"
                ToddlerBlouseFront()
                ToddlerBlouseBack()
            Case "Raglan"
                ToddlerRaglanFront()
            Case "Kimono"
                SheathDolmanFront()
                SheathDolmanBack()
            Case "Tie Top"
                TieTopSheathFront()
            Case "Vest"
                ClassicVestFront()
            Case "Dress Shirt"
                DressShirtFront()
            Case "Cape"
                InfantCape()
            Case "Shrug"
                ShrugFront()
            Case "Capelet"
                Capelet()
            Case "Bolero"
                BoleroJacketFront()
            ' One piece dresses and jumpers reuse the blouse blocks for the shorter upper lengths
            ' and switch to the dress blocks only at DressLength; any other UpperLength draws
            ' nothing in this branch.
            Case "One Piece Dress", "Jumper"
                Select Case udtStyle.ULength
                    Case UpperLength.Sleeveless, UpperLength.MiniLength, UpperLength.ThreeQtrLength
                        ToddlerBlouseFront()
                        ToddlerBlouseBack()
                    Case UpperLength.DressLength
                        ToddlerDressFront()
                        ToddlerDressBack()
                End Select
            ' Separate-skirt dresses draw the dress bodice first, then pick a skirt from the lower
            ' style text; for Straight and Gored only NoSweep and ModerateSweep add a skirt, so
            ' LittleSweep gives a bodice alone here, while the Skirt branch below groups
            ' LittleSweep with NoSweep.
            Case "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                ToddlerDressFront()
                ToddlerDressBack()
                Select Case udtStyleText.LStyle
                    Case "Straight"
                        Select Case udtStyle.HemlineSweep
                            Case HemlineSweep.NoSweep
                                ToddlerDressSkirtStraightFront()
                            Case HemlineSweep.ModerateSweep
                                ToddlerFlaredSkirtFront()
                        End Select
                    Case "Gathered"
                        ToddlerGatheredSkirtFront()
                    Case "Handkerchief"
                        ToddlerHandkerchiefSkirt()
                    Case "Circle"
                        ToddlerCircleSkirt()
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case HemlineSweep.NoSweep
                                ToddlerDropSkirtGoredFront()
                            Case HemlineSweep.ModerateSweep
                                ToddlerDropSkirtFlaredGoredFront()
                        End Select
                End Select
            ' Princess styles follow the same length split as one piece dresses, choosing blouse
            ' or dress shoulder-princess blocks.
            Case "Princess"
                Select Case udtStyle.ULength
                    Case UpperLength.Sleeveless, UpperLength.MiniLength, UpperLength.ThreeQtrLength
                        ToddlerBlouseShoulderPrincessFront()
                        ToddlerBlouseShoulderPrincessBack()
                    Case UpperLength.DressLength
                        ToddlerDressShoulderPrincessFront()
                        ToddlerDressShoulderPrincessBack()
                End Select
            Case "Yoked Dress"
                ToddlerArmscyeYokeFront()
                ToddlerArmscyeYokeBack()
            Case "Sundress"
                PillowCaseDressFront()
                PillowCaseDressBack()
            ' Stand-alone skirts choose their front and back pieces from three inputs: lower style
            ' text, hemline sweep and waist treatment.
            Case "Skirt"
                Select Case udtStyleText.LStyle
                    Case "Straight"
                        Select Case udtStyle.HemlineSweep
                            Case HemlineSweep.NoSweep, HemlineSweep.LittleSweep
                                ' The waist treatment decides the pieces: PanelYoke pairs the
                                ' darted front with an elastic back, Casing and Smocking use
                                ' casing pieces on both sides, and every other treatment uses
                                ' darted pieces on both sides. For example, Straight with
                                ' LittleSweep and Smocking draws StraightCasingSkirtFront and
                                ' StraightCasingSkirtBack.
                                Select Case udtStyle.LWaist
                                    Case WaistTreatment.PanelYoke
                                        StraightDartedSkirtFront()
                                        StraightSkirtElasticBack()
                                    Case WaistTreatment.Casing, WaistTreatment.Smocking
                                        StraightCasingSkirtFront()
                                        StraightCasingSkirtBack()
                                    Case Else
                                        StraightDartedSkirtFront()
                                        StraightDartedSkirtBack()
                                End Select
                            Case HemlineSweep.ModerateSweep
                                ' With moderate sweep, the flared front is kept and only the back
                                ' changes, to the elastic back for a PanelYoke waist.
                                Select Case udtStyle.LWaist
                                    Case WaistTreatment.PanelYoke
                                        FlaredSkirtFront()
                                        FlaredElasticSkirtBack()
                                    Case Else
                                        FlaredSkirtFront()
                                        FlaredSkirtBack()
                                End Select
                        End Select
                    Case "Gathered"
                        StraightGatheredSkirtFront()
                        StraightGatheredSkirtBack()
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case HemlineSweep.NoSweep, HemlineSweep.LittleSweep
                                ToddlerStraightCasingGoredSkirtFront()
                                ToddlerStraightCasingGoredSkirtBack()
                            Case HemlineSweep.ModerateSweep
                                ToddlerFlaredGoredSkirtFront()
                                ToddlerFlaredGoredSkirtBack()
                        End Select
                    Case "Circle"
                        ToddlerCircleSkirt()
                    Case "Handkerchief"
                        ToddlerHandkerchiefSkirt()
                    ' Yoked skirts draw the yoke first, then a lower skirt chosen by the yoke text
                    ' LYoke; the Straight lower skirt splits on sweep again.
                    Case "Yoked"
                        ToddlerSkirtYokeFront()
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                Select Case udtStyle.HemlineSweep
                                    Case HemlineSweep.NoSweep, HemlineSweep.LittleSweep
                                        DropSkirtStraightFront()
                                    Case HemlineSweep.ModerateSweep
                                        DropSkirtFlared()
                                End Select
                            Case "Gathered"
                                DropSkirtGathered()
                            Case "Handkerchief"
                                ToddlerHandkerchiefSkirt()
                            Case "Circle"
                                ToddlerCircleSkirt()
                        End Select
                    ' Tiered skirts also start from the skirt yoke, with the tiered lower skirt
                    ' added below it.
                    Case "Tiered"
                        ToddlerSkirtYokeFront()
                        DropSkirtTieredFront()
                    Case "Flounced"
                        FlouncedSkirtFront()

                End Select
            ' Classic pants keep the darted front in both cases; a PanelYoke waist swaps the back
            ' for the pull-on back.
            Case "Classic Pants"
                Select Case udtStyle.LWaist
                    Case WaistTreatment.PanelYoke
                        DartedSlacksFront()
                        PullOnPantsBack()
                    Case Else
                        DartedSlacksFront()
                        DartedSlacksBack()
                End Select
            Case "Jeans"
                ToddlerYokeJeans()
                ToddlerYokeJeansBack()
                FlyFront()
            Case "Panel Pants"
                InfantPanelPants()
            Case "Briefs"
                BriefsFront()
                BriefsBack()
            Case "Bloomers"
                Bloomers()
            Case "Tights"
                TightsFront()
            Case "Culottes"
                ' Culottes pick front and back from the waist: a casing uses elastic pieces on
                ' both sides, PanelYoke mixes a darted front with the elastic back, and other
                ' treatments use darted pieces on both sides.
                Select Case udtStyle.LWaist
                    Case WaistTreatment.Casing
                        ElasticCulottesFront()
                        ElasticCulottesBack()
                    Case WaistTreatment.PanelYoke
                        ToddlerDartedCulottes()
                        ElasticCulottesBack()
                    Case Else
                        ToddlerDartedCulottes()
                        ToddlerDartedCulottesBack()
                End Select
            Case "Sweat Pants"
                InfantSweatPants()
            ' Skorts draw the same slacks front and back choice as Classic Pants, then add the
            ' skirt front panel on top.
            Case "Skort"
                Select Case udtStyle.LWaist
                    Case WaistTreatment.PanelYoke
                        DartedSlacksFront()
                        PullOnPantsBack()
                        SkortFrontPanel()
                    Case Else
                        DartedSlacksFront()
                        DartedSlacksBack()
                        SkortFrontPanel()
                End Select
            ' Combined garments are built from separate top and bottom blocks drawn onto the same
            ' canvas.
            Case "Jumpsuit"
                ToddlerBlouseFront()
                ToddlerBlouseBack()
                JumpsuitSlacks()
                JumpsuitSlacksBack()
            Case "Playsuit"
                InfantSundressFront()
                InfantCoverallSlacks()
                InfantCoverallSlacksBack()
            Case "Overalls"
                InfantOverall()
                InfantCoverallSlacks()
                InfantCoverallSlacksBack()
            Case "Bib Top"
                DressBibTopFront()
            Case "Sleeper"
                ToddlerRaglanFront()
                InfantCoverallSlacks()
                InfantCoverallSlacksBack()
            Case "Leotard"
                LeotardFront()
                LeotardBack()
        End Select
        'draw the waistbands!
        Select Case udtStyleText.UStyle
            ' Waistbands are added only for these five bottom styles; the piece follows LWaist,
            ' and any treatment other than the three listed, such as Casing, adds no band here.
            Case "Classic Pants", "Jeans", "Skirt", "Skort", "Culottes"
                Select Case udtStyle.LWaist
                    Case WaistTreatment.FaceFinished
                        PantWaistband()
                    Case WaistTreatment.Ribbing
                        RibbingWaistband()
                    Case WaistTreatment.PanelYoke
                        ElasticWaistband()
                End Select
            Case Else

        End Select
        ' Footies are checked on their own, before the hem-finish block, so they are drawn ahead
        ' of any ruffle, flounce or ribbing hem.
        If udtStyle.HemlineTreatment = HemlineFinishes.Footies Then FootiesFront()
        ' The test relies on the numeric order of HemlineFinishes: only values above NoHem enter
        ' this block.
        If udtStyle.HemlineTreatment > HemlineFinishes.NoHem Then
            ' The ruffle length is the sum of the front and back hemlines and is set before the
            ' ruffle routines run; for example, front 14 and back 14 give 28. The finish is chosen
            ' from the treatment text, so a treatment above NoHem whose text is not Ruffle,
            ' Flounce or Ribbing sets the length but draws nothing.
            gdRuffleLength = gdFHemline + gdBHemline
            Select Case udtStyleText.HemlineTreatment
                Case "Ruffle"
                    StraightRuffles(udtSetting.RuffleWidth)
                Case "Flounce"
                    CircularRuffles(udtSetting.RuffleWidth)
                Case "Ribbing"
                    RibbingHem()
            End Select
        End If
        ' Sloper overlays come last and only when ShowSloper is on: upper styles add the arm-drop
        ' sloper, combined top-and-pants styles add both the arm-drop and the pants sloper, and
        ' skirts add a sloper only for the four listed lower styles.
        Select Case udtStyleText.UStyle
            Case "Shirt", "Tee Shirt", "Tank", "Pinafore", "Jumper", "Raglan", "Kimono", "Tie Top", "Sweatshirt"
                If udtGlobal.ShowSloper Then GetSloperArmDrop()
            Case "Vest", "Dress Shirt", "Cape", "Capelet", "Bolero", "Shrug"
                If udtGlobal.ShowSloper Then GetSloperArmDrop()
            Case "One Piece Dress", "Two Piece Dress", "Sundress", "Princess", "Yoked Dress", "Empire Waist Dress", "Drop Waist Dress"
                If udtGlobal.ShowSloper Then GetSloperArmDrop()
            Case "Playsuit", "Overalls", "Bib Top", "Sleeper"
                If udtGlobal.ShowSloper Then GetSloperArmDrop()
                If udtGlobal.ShowSloper Then ToddlerPantsSloperFront()
            Case "Leotard"
                If udtGlobal.ShowSloper Then SloperLeotardFront()
            Case "Skirt"
                Select Case udtStyleText.LStyle
                    Case "Straight", "Gathered", "Gored", "Yoked"
                        If udtGlobal.ShowSloper Then ToddlerSkirtSloperFront()
                    Case Else
                End Select
            Case "Classic Pants", "Jeans", "Panel Pants", "Briefs", "Bloomers", "Tights", "Culottes", "Sweat Pants", "Skort"
                If udtGlobal.ShowSloper Then ToddlerPantsSloperFront()
        End Select
        ' Or joins two Booleans here, so the canvas is shown when either condition holds;
        ' otherwise it stays hidden after drawing.
        If udtGlobal.InterfaceStyle = InterfaceType.Advanced Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub
    ''' <summary>
    ''' Draws the collar, or the neckline facing when there is no collar, keyed on
    ''' udtStyle.CollarStyle on a freshly cleared canvas.
    ''' </summary>
    Friend Sub DrawToddlerCollar()
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        Select Case udtStyle.CollarStyle
            Case CollarTypes.FrenchFacing
                BindingCollar()
            Case CollarTypes.ShirtCollar
                ShirtCollar()
            Case CollarTypes.CollarStand
                CollarStand()
            Case CollarTypes.KnitBand
                KnitBand()
            Case CollarTypes.GatheredCollar
                GatheredCollar()
            Case CollarTypes.TurtleNeck
                TurtleNeckCollar()
            Case CollarTypes.Ribbing
                RibbingCollar()
            Case CollarTypes.Ruffle
                RuffleCollar()
            Case CollarTypes.Flounce
                FlounceCollar()
            Case CollarTypes.FlatCollar
                FlatCollar()
            Case CollarTypes.PeterPanCollar
                PeterPanCollar()
            Case CollarTypes.SquareCollar
                SquareCollar()
            Case CollarTypes.FittedHood
                FittedHood()
            Case CollarTypes.SailorCollar
                SailorCollar()
            ' Lapel collars depend on the garment style text: the two named styles draw a front
            ' facing or lining plus the notched upper collar, and every other style draws only the
            ' lapel neckline facing.
            Case CollarTypes.LapelCollar
                Select Case udtStyleText.UStyle
                    Case "Tie Front"
                        TieBlouseFrontFacing()
                        NotchedUpperCollar()
                    Case "Classic Vest"
                        ClassicVestLiningFront()
                        NotchedUpperCollar()
                    Case Else
                        LapelNecklineFacing()
                End Select
            ' With no collar the facing is chosen from the front neckline; NoNeckline draws
            ' nothing.
            Case CollarTypes.NoCollar
                'handle facings here
                Select Case udtStyle.FNeckline
                    Case NecklineTreatment.NoNeckline
                    Case NecklineTreatment.BandNeckline
                        BandNeckFacing()
                    Case NecklineTreatment.ModifiedScoop
                        BackNecklineFacings()
                    Case NecklineTreatment.FittedNeckline
                        ' A fitted front neckline gets back facings unless the back neckline is a
                        ' modified or deep scoop; for example, FittedNeckline with a DeepScoop
                        ' back draws no facing.
                        If udtStyle.BNeckline <> NecklineTreatment.ModifiedScoop And udtStyle.BNeckline <> NecklineTreatment.DeepScoop Then BackNecklineFacings()
                    Case Else
                        ' The remaining front necklines use the general facing, except squared
                        ' scoop and bateau, which get none here.
                        If udtStyle.FNeckline <> NecklineTreatment.SquaredScoop And udtStyle.FNeckline <> NecklineTreatment.BateauNeckline Then DrawFacing()
                End Select
        End Select
        If udtGlobal.InterfaceStyle = InterfaceType.Advanced Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub
    ''' <summary>
    ''' Draws sleeve pieces, or the armhole finish for sleeveless styles, keyed on
    ''' udtStyle.SleeveStyle, then appends any cuffs.
    ''' </summary>
    Friend Sub DrawToddlerSleeve()
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        Select Case udtStyle.SleeveStyle
            Case SleeveType.FaceFinishedShy
                BoundArmholeFacing()
            Case SleeveType.FittedSleeve
                FittedSleeve()
            Case SleeveType.Petal
                PetalSleeve()
            Case SleeveType.Cap
                CapSleeve()
            Case SleeveType.Puff
                PuffSleeve()
            Case SleeveType.CircleSkimmer
                OffsetCircleSleeve()
            Case SleeveType.HalfCircle
                HalfCircleSleeve()
            Case SleeveType.Bell
                FitFlareSleeve()
            Case SleeveType.OversizedDolman
                OversizedSleeve()
            ' A raglan sleeve redraws the raglan front block on this canvas; a Sleeper also gets
            ' its coverall legs on the same sheet.
            Case SleeveType.RaglanSleeve
                ToddlerRaglanFront()
                Select Case udtStyleText.UStyle
                    Case "Sleeper"
                        InfantCoverallSlacks()
                        InfantCoverallSlacksBack()
                    Case Else

                End Select
            ' Kimono sleeves draw body routines chosen by the style text; styles other than Shrug
            ' and Kimono draw nothing in this case.
            Case SleeveType.KimonoSleeve
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        InfantShrugFront()
                    Case "Kimono"
                        SheathDolmanFront()
                        SheathDolmanBack()
                End Select
            Case SleeveType.Ruffle
                RuffleSleeve()
            Case SleeveType.PuffedCap
                PuffedCapSleeve()
            Case SleeveType.StraightBellSleeve
                BellSleeve()
            ' Sleeveless styles get an armhole finish: the five listed styles use the bound
            ' armhole facing, Pinafore gets none, and all others use the sheath armhole facing.
            Case SleeveType.NoSleeve
                Select Case udtStyleText.UStyle
                    Case "Tee Shirt", "Jumper", "Tank", "Dress Shirt", "Tie Front"
                        BoundArmholeFacing()
                    Case "Pinafore"
                    Case Else
                        SheathArmholeFacingFront()
                End Select
            Case SleeveType.FlangeSleeve
            Case SleeveType.ShortKimonoSleeve
            Case SleeveType.KapCap
            Case SleeveType.Flutter
            Case SleeveType.PointedSleeve
            Case SleeveType.BishopSleeve
            Case SleeveType.BishopKimono
            Case SleeveType.Wedge
            Case SleeveType.LinedWedge
            Case SleeveType.TrumpetSleeve
        End Select
        ' Visibility is restored before the cuffs run; DrawToddlerSleeveCuffs hides the canvas
        ' again and repeats the same visibility test when done.
        If udtGlobal.InterfaceStyle = InterfaceType.Advanced Or Not gbReleaseMode Then gActiveCAD.Visible = True
        ' Cuffs land on the sleeve drawing just made, because the cuff routine does not clear the
        ' canvas; a SleeveCuff value of zero or less skips them.
        If udtStyle.SleeveCuff > 0 Then DrawToddlerSleeveCuffs()
    End Sub
    ''' <summary>
    ''' Draws up to eight pocket and flap pieces plus one lower pocket on a cleared canvas, then
    ''' builds blocks and spaces the symbols apart.
    ''' </summary>
    Friend Sub DrawToddlerPockets()
        Dim pLength As Double
        Dim Q As Integer = 0
        Dim stmp As String = ""

        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        ' Slots 1 to 4 hold pocket styles; the slot index Q is passed to each drawing routine and
        ' also picks that slot's size controls.
        For Q = 1 To 4
            Select Case Q
                Case 1
                    stmp = udtStyleText.Pocket1
                Case 2
                    stmp = udtStyleText.Pocket2
                Case 3
                    stmp = udtStyleText.Pocket3
                Case 4
                    stmp = udtStyleText.Pocket4
            End Select
            ' A slot is skipped only when its text is exactly No Pocket; any other unmatched text
            ' still reads the sizes but draws nothing.
            If stmp <> "No Pocket" Then
                ' Sizes come from the slot's text boxes, converted with CDbl and divided by
                ' udtGlobal.dUnits, so a box showing 6 with dUnits of 2 stores 3. The shared
                ' UPocketHeight and UPocketWidth are overwritten for each active slot, so each
                ' routine runs right after its own sizes are set; non-numeric text makes CDbl
                ' throw.
                udtSetting.UPocketHeight = CDbl(CType(cmbPocketHeight(Q), DevExpress.XtraEditors.TextEdit).Text) / udtGlobal.dUnits
                udtSetting.UPocketWidth = CDbl(CType(cmbPocketWidth(Q), DevExpress.XtraEditors.TextEdit).Text) / udtGlobal.dUnits
                Select Case stmp
                    Case "Accordion"
                        AccordionPocket(Q)
                    Case "Angled"
                        AngledPocket(Q)
                    Case "Banded"
                        BandedPocket(Q)
                    Case "Baseball"
                        BaseballPocket(Q)
                    Case "Bellows"
                        BellowsPocket(Q)
                    Case "Box"
                        BoxPocket(Q)
                    Case "Cargo"
                        UpperCargoPocket(Q)
                    Case "Chevron"
                        ChevronPocket(Q)
                    Case "Diamond"
                        DiamondPocket(Q)
                    Case "Gathered"
                        GatheredBandPocket(Q)
                    Case "Gusset"
                        GussetPatchPocket(Q)
                    Case "Hoodie"
                        HoodiePocket(Q)
                    Case "Indian"
                    Case "Jeans"
                        JeansPatchPocket(Q)
                    Case "Patch"
                        PatchPocket(Q)
                    Case "Pleated Horizontal"
                        PleatedHorizontalPocket(Q)
                    Case "Pleated Vertical"
                        PleatedVerticalPocket(Q)
                    Case "Pointed"
                        PointedPocket(Q)
                    Case "Round"
                        RoundPocket(Q)
                    Case "Scalloped"
                        ScallopedPocket(Q)
                    Case "Tab"
                        TabPocket(Q)
                    Case "Tulip"
                        TulipPocket(Q)
                    Case "Tucked"
                        BandedTuckedPocket(Q)
                    Case "Vee Patch"
                        VeePatchPocket(Q)
                    Case "Zip Patch"
                        ZipPatchPocket(Q)
                End Select
            End If
        Next
        ' Slots 5 to 8 hold flap styles and are skipped on the exact text No Flap; they share the
        ' same size settings, read from the controls at index Q.
        For Q = 5 To 8
            Select Case Q
                Case 5
                    stmp = udtStyleText.Pocket5
                Case 6
                    stmp = udtStyleText.Pocket6
                Case 7
                    stmp = udtStyleText.Pocket7
                Case 8
                    stmp = udtStyleText.Pocket8
            End Select
            If stmp <> "No Flap" Then
                udtSetting.UPocketHeight = CDbl(CType(cmbPocketHeight(Q), DevExpress.XtraEditors.TextEdit).Text) / udtGlobal.dUnits
                udtSetting.UPocketWidth = CDbl(CType(cmbPocketWidth(Q), DevExpress.XtraEditors.TextEdit).Text) / udtGlobal.dUnits
                Select Case stmp
                    Case "Rectangle"
                        RectangleFlap(Q)
                    Case "Triangle"
                        TriangleFlap(Q)
                    Case "Chevron"
                        ChevronFlap(Q)
                    Case "Pleated"
                        PleatedFlap(Q)
                    Case "Angled"
                        SlantFlap(Q)
                    Case "Tucked"
                        TuckedFlap(Q)
                    Case "Bellows"
                        BellowsFlap(Q)
                    Case "Round"
                        RoundFlap(Q)
                    Case "Tulip"
                        TulipFlap(Q)
                    Case "Scalloped"
                        ScallopedFlap(Q)
                    Case "Pointed"
                        PointedFlap(Q)
                    Case "Diamond"
                        DiamondFlap(Q)
                    Case "Tab"
                        TabFlap(Q)
                End Select
            End If
        Next
        ' In the Learning interface, default sizes for the lower pocket are looked up from its
        ' style text before it is drawn.
        If udtGlobal.InterfaceStyle = InterfaceType.Learning Then GetDefaultPocketSizes(udtStyleText.LPocket, udtSetting.LPocketHeight, udtSetting.LPocketWidth)
        ' The lower pocket is keyed on the enum udtStyle.LPocket, not on the style text used by
        ' the slots above.
        Select Case udtStyle.LPocket
            Case PocketTypes.Zipper
                ZipPouchPocket()
            Case PocketTypes.WeltPocket
                WeltPocket()
            Case PocketTypes.SlashPocket
                SlashPocket()
            Case PocketTypes.InseamPocket
                Select Case udtStyleText.UStyle
                    ' These styles always use the full inseam pocket; any other style picks by
                    ' finished length.
                    Case "Skirt", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Sundress", "Jumper", "Princess", "Classic Pants", "Jeans", "Panel Pants", "Skort", "Jumpsuit", "Playsuit", "Overalls", "Sweat Pants"
                        InseamPocket()
                    Case Else
                        ' The threshold is hip depth plus one: with HipDepth 10, a FinLength of
                        ' 10.5 is at or below 11 and gets the upper inseam pocket, while 12 gets
                        ' the full one.
                        If udtSetting.FinLength <= udtSetting.HipDepth + (0.25 + 0.75) Then
                            UpperInseamPocket()
                        Else
                            InseamPocket()
                        End If
                End Select
            Case PocketTypes.WaistHipPocket
                FrontHipPocket()
            Case PocketTypes.SideFrontPocket, PocketTypes.WaistFrontPocket, PocketTypes.LowerPocket, PocketTypes.ShoulderPocket
                ToddlersPocketBag()
        End Select
        ' pLength is only the value handed to NonOverlapSymbols, fixed at 1.
        pLength = 1
        ' CreateBlocks runs even on an empty drawing; the spacing pass runs only when the canvas
        ' holds something, so nothing is spaced when every slot is No Pocket or No Flap and
        ' LPocket matches no case.
        CreateBlocks(gActiveCAD)
        If Not gActiveCAD.IsDrawingEmpty Then
            gActiveCAD.NonOverlapSymbols(pLength)
        End If
        If udtGlobal.InterfaceStyle = InterfaceType.Advanced Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub
    ''' <summary>
    ''' Adds cuff pieces keyed on udtStyle.SleeveCuff; unlike the other entry points it does not
    ''' clear the canvas, so cuffs join whatever is already drawn, and unlisted cuff values add
    ''' nothing but still toggle visibility.
    ''' </summary>
    Friend Sub DrawToddlerSleeveCuffs()
        gActiveCAD.Visible = False
        Select Case udtStyle.SleeveCuff
            Case CuffTypes.Barrel
                BarrelCuff()
            Case CuffTypes.KnitCuff
                KnitCuff()
            Case CuffTypes.Flounce
                FlounceCuff()
            Case CuffTypes.Handkerchief
                HandkerchiefCuff()
            Case CuffTypes.Ribbing
                RibbingCuff()
            Case CuffTypes.Mittens
                Mittens()
            Case CuffTypes.Ruffle
                RuffleCuff()
            Case CuffTypes.ShirtCuff
                ShirtCuff()
            Case CuffTypes.FrenchCuff
                MockFrenchCuff()
        End Select
        If udtGlobal.InterfaceStyle = InterfaceType.Advanced Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub
End Module
