''' <summary>
''' Defines the integer codes that record garment drafting choices, such as fabric stretch, pattern
''' pieces, darts, necklines, sleeves, collars, hems, pockets, lengths and closures, plus HTML
''' snippets for formatted output. Being a Module, every member is shared and can be used anywhere
''' in the assembly without an instance. Each group of codes is its own scale, and numbers are
''' reused freely between groups and sometimes inside one. A value therefore only has meaning when
''' compared against the names of the group it was stored for. The HTML members are variables rather
''' than constants, so they are the only members whose values code can change at run time.
''' </summary>
Module modConstantsNEW


#Region "Pattern Design"

#Region "Garment Categories"

    ''' <summary> Allow a pattern block to serve multiple pattern types </summary>
    Friend Const gtPMB05 As Integer = 16
    ''' <summary> Pants -- For shared master draft storage </summary>
    Friend Const gtPMB06 As Integer = 18
    ''' <summary> Shorts -- For shared master draft storage </summary>
    Friend Const gtPMB07 As Integer = 19
    ''' <summary> Skirt -- For shared master draft storage </summary>
    Friend Const gtPMB08 As Integer = 20
    ''' <summary> Jacket -- For shared master draft storage </summary>
    Friend Const gtPMB09 As Integer = 21
    ''' <summary> Vest -- For shared master draft storage </summary>
    Friend Const gtPMB10 As Integer = 22

#End Region

#Region "Style Integer Constants"

    ''' <summary>
    ''' Zero belongs to the stretch scale, which runs 0 through 8 with no gaps. An Integer field
    ''' that VB leaves at its default of 0 therefore reads as stNoStretch.
    ''' </summary>
    Friend Const stNoStretch As Integer = 0
    ''' <summary> Woven </summary>
    Friend Const stWoven As Integer = 1
    ''' <summary>
    ''' stStable sits between stWoven (1) and stModerate (3). The percentages noted on stModerate,
    ''' stStretchy and stSuper rise with their values 3 to 5, so comparing numbers orders those
    ''' three by stretch.
    ''' </summary>
    Friend Const stStable As Integer = 2
    ''' <summary> Stretch of ~12% </summary>
    Friend Const stModerate As Integer = 3
    ''' <summary> Stretch of ~19% </summary>
    Friend Const stStretchy As Integer = 4
    ''' <summary> Stretch of ~35% </summary>
    Friend Const stSuper As Integer = 5
    ''' <summary> Ribbed stretch in one direction </summary>
    Friend Const stTwoWay As Integer = 6
    ''' <summary> Ribbed stretch in two directions </summary>
    Friend Const stFourWay As Integer = 7
    ''' <summary>
    ''' stRib closes the stretch scale at 8. stTwoWay, stFourWay and stRib come after the
    ''' percentage-rated codes, so a numeric test such as "greater than stSuper" does not rank them
    ''' by amount of stretch.
    ''' </summary>
    Friend Const stRib As Integer = 8

#End Region

#Region "Pattern Pieces"

    ''' <summary>
    ''' Pattern piece codes run 1 through 16 without gaps or repeats, so each can key a one-based
    ''' array or a Select Case branch. None uses 0, so a field left at its default matches no piece.
    ''' </summary>
    Friend Const patFront As Integer = 1
    Friend Const patBack As Integer = 2
    ''' <summary>
    ''' Each of the C, SS, S, Y and YS prefixes gives a front and then a back, with the back always
    ''' one above its front. The odd numbers 1 to 11 are therefore fronts and the even numbers 2 to
    ''' 12 are backs.
    ''' </summary>
    Friend Const patCFront As Integer = 3
    Friend Const patCBack As Integer = 4
    Friend Const patSSFront As Integer = 5
    Friend Const patSSBack As Integer = 6
    Friend Const patSFront As Integer = 7
    Friend Const patSBack As Integer = 8
    Friend Const patYFront As Integer = 9
    Friend Const patYBack As Integer = 10
    Friend Const patYSFront As Integer = 11
    Friend Const patYSBack As Integer = 12
    ''' <summary>
    ''' The facing codes break that front-then-back pairing: 13 and 14 are both fronts and 15 and 16
    ''' are both backs. An odd/even test tells front from back only for values up to 12.
    ''' </summary>
    Friend Const patFacingFront As Integer = 13
    Friend Const patSFacingFront As Integer = 14
    Friend Const patFacingBack As Integer = 15
    Friend Const patSFacingBack As Integer = 16

#End Region

#Region "Drafting Types"

    ''' <summary> Patternmaking Body 7th edition </summary>
    Friend Const PMB7 As Integer = 1
    ''' <summary> Patternmaking Culottes 7th Edition </summary>
    Friend Const PMC7 As Integer = 2
    ''' <summary> Patternmaking Top (7th Edition) </summary>
    Friend Const PMT7 As Integer = 3
    ''' <summary> Patternmaking Vest </summary>
    Friend Const PMV7 As Integer = 4
    ''' <summary> Patternmaking Kid's 7th ed.  </summary>
    Friend Const PMK7 As Integer = 5
    ''' <summary> Workroom Tailoring  </summary>
    Friend Const WTD7 As Integer = 6

    ''' <summary> Couture Volume 7 </summary>
    Friend Const CV7 As Integer = 1

#End Region

#Region "Jeans type"

    ''' <summary>
    ''' Jeans style codes run 1 to 4 with no zero entry, so a field left at its default matches none
    ''' of them.
    ''' </summary>
    Friend Const jmpClassic As Integer = 1
    Friend Const jmpPrincess As Integer = 2
    Friend Const jmpGathered As Integer = 3
    Friend Const jmpCulottes As Integer = 4

#End Region

#Region "Dart Integer Constants"

#Region "Front Darts"

    ''' <summary>
    ''' Front dart codes cover every integer from 0 to 21 exactly once, but they are not declared in
    ''' value order. USideWaistDart takes 16 and UCenterPrincess takes 21, so the declarations here
    ''' are not sorted by value.
    ''' </summary>
    Friend Const FNoDart As Integer = 0
    Friend Const USideDart As Integer = 1
    Friend Const UFrenchDart As Integer = 2
    Friend Const UWaistDart As Integer = 3
    Friend Const UShoulderDart As Integer = 4
    Friend Const UArmscyeDart As Integer = 5
    Friend Const UNecklineDart As Integer = 6
    Friend Const UCenterDart As Integer = 7
    ''' <summary>
    ''' USideWaistDart is 16, higher than the princess and gathered values declared after it. The
    ''' smallest value not yet used by a front dart is 22.
    ''' </summary>
    Friend Const USideWaistDart As Integer = 16

    ''' <summary>
    ''' The princess and panel codes sit at 8, 9, 10, 12, 13 and 21. The value 11 belongs to
    ''' UGathers further down, so this block is not contiguous.
    ''' </summary>
    Friend Const UShoulderPrincess As Integer = 8
    Friend Const UArmPrincess As Integer = 9
    Friend Const UPanelStyleline As Integer = 10
    Friend Const UNeckPrincess As Integer = 12
    Friend Const UPrincessPanel As Integer = 13
    Friend Const UCenterPrincess As Integer = 21

    ''' <summary>
    ''' UGathers fills 11, the gap between UPanelStyleline (10) and UNeckPrincess (12).
    ''' </summary>
    Friend Const UGathers As Integer = 11

    ''' <summary>
    ''' UAsymmetric and UIntersecting take 14 and 15. The gathered intersecting variant is 18, since
    ''' 16 and 17 are held by USideWaistDart and UCfWaistDart.
    ''' </summary>
    Friend Const UAsymmetric As Integer = 14
    Friend Const UIntersecting As Integer = 15

    Friend Const UIntersectingGathered As Integer = 18

    ''' <summary>
    ''' UCfWaistDart is 17, far from the other waist darts, UWaistDart (3) and USideWaistDart (16).
    ''' </summary>
    Friend Const UCfWaistDart As Integer = 17

    ''' <summary>
    ''' UThreeDart and UFourDart are 19 and 20, and the front range then ends at UCenterPrincess,
    ''' 21.
    ''' </summary>
    Friend Const UThreeDart As Integer = 19
    Friend Const UFourDart As Integer = 20

#End Region

#Region "Gored Style"

    ''' <summary>
    ''' Every gored code, front and back, is 50, so all six names are equal. A stored 50 shows that
    ''' some gored style was chosen but not which one. In a Select Case that lists several of these
    ''' names, a value of 50 goes to whichever Case comes first.
    ''' </summary>
    Friend Const UShoulderGored As Integer = 50
    Friend Const UArmGored As Integer = 50
    Friend Const UNeckGored As Integer = 50
    Friend Const UCenterGored As Integer = 50

    ''' <summary>
    ''' 50 lies above both the front dart range (0 to 21) and the back dart range (0 to 11), so a
    ''' gored value never equals a dart code in either set.
    ''' </summary>
    Friend Const BShoulderGored As Integer = 50
    Friend Const BArmGored As Integer = 50

#End Region

#Region "Back Darts"

    ''' <summary>
    ''' Back dart codes run 0 to 11 without gaps, with BNoDart at 0 as in the front set. The
    ''' numbering is separate from the front codes, so BShoulderDart and USideDart are both 1.
    ''' </summary>
    Friend Const BNoDart As Integer = 0
    Friend Const BShoulderDart As Integer = 1
    Friend Const BNeckDart As Integer = 2
    Friend Const BArmscyeDart As Integer = 3
    Friend Const BCenterDart As Integer = 4
    ''' <summary>
    ''' Back princess codes are 5 to 8 and are numbered differently from their front counterparts.
    ''' BShoulderPrincess is 5 while UShoulderPrincess is 8, so a front value cannot be reused for
    ''' the back.
    ''' </summary>
    Friend Const BShoulderPrincess As Integer = 5
    Friend Const BArmPrincess As Integer = 6
    Friend Const BNeckPrincess As Integer = 7
    Friend Const BPrincessPanel As Integer = 8
    ''' <summary>
    ''' The last three back codes, 9 to 11, have no similarly named front dart code.
    ''' </summary>
    Friend Const BArmscyeUnsewn As Integer = 9
    Friend Const BActionPleat As Integer = 10
    Friend Const BBackVent As Integer = 11

#End Region

#End Region

#End Region

#Region "Top"


    ''' <summary>
    ''' Waistline placement codes run 0 to 5. NoWaistline and DressLength are both 0, so a field
    ''' holding 0 passes a test for either name, and the two cannot be told apart by value.
    ''' </summary>
    Friend Const NoWaistline As Integer = 0
    Friend Const WaistLength As Integer = 1
    Friend Const MidriffLength As Integer = 2
    Friend Const EmpireLength As Integer = 3
    Friend Const DropLength As Integer = 4
    ''' <summary>
    ''' DressLength repeats 0 instead of following DropLength (4), and TopLength then takes 5.
    ''' </summary>
    Friend Const DressLength As Integer = 0
    Friend Const TopLength As Integer = 5

    ''' <summary>
    ''' Arm style codes run 1 to 11 without gaps. None is 0, so a field left at its default matches
    ''' no arm style.
    ''' </summary>
    Friend Const ClassicArm As Integer = 1
    Friend Const CasualArm As Integer = 2
    Friend Const TShirtArm As Integer = 3
    Friend Const SleevelessArm As Integer = 4
    Friend Const StraightArm As Integer = 5
    ''' <summary>
    ''' RaglanArm, DolmanArm, KimonoArm and PeasantArm are 6 to 9, while RaglanSlv, DolmanSlv,
    ''' KimonoSlv and PeasantSlv are 21 to 24. An arm code and the like-named sleeve code are not
    ''' interchangeable.
    ''' </summary>
    Friend Const RaglanArm As Integer = 6
    Friend Const DolmanArm As Integer = 7
    Friend Const KimonoArm As Integer = 8
    Friend Const PeasantArm As Integer = 9
    Friend Const SquareArm As Integer = 10
    Friend Const HalterArm As Integer = 11

#Region "Closures"

#Region "Closures for Top and Vest"

    ''' <summary>
    ''' Front closure codes take 0 to 15, 17 to 19, 21 and 22. The skipped values 16 and 20 belong
    ''' to BLaceClosure and BackHooks in the back list below.
    ''' </summary>
    Friend Const NoClosure As Integer = 0
    Friend Const SingleBreasted As Integer = 1
    Friend Const DoubleBreasted As Integer = 2
    Friend Const FrontZipper As Integer = 3
    Friend Const LBackZipper As Integer = 4
    Friend Const SideZipper As Integer = 5
    Friend Const LBackButton As Integer = 6
    Friend Const HiddenPlacket As Integer = 7
    Friend Const ButtonPlacket As Integer = 8
    Friend Const ZipperFly As Integer = 9
    Friend Const ButtonFly As Integer = 10
    Friend Const VeeFront As Integer = 11
    Friend Const DiagonalClosure As Integer = 12
    Friend Const SurpliceClosure As Integer = 13
    Friend Const BandClosure As Integer = 14
    Friend Const FrontOpening As Integer = 15
    ''' <summary>
    ''' FLaceClosure (17) is one above BLaceClosure (16), but FrontHooks (18) is two below BackHooks
    ''' (20). No fixed offset turns a front closure into its back form.
    ''' </summary>
    Friend Const FLaceClosure As Integer = 17
    Friend Const FrontHooks As Integer = 18
    Friend Const FrontClasp As Integer = 19
    Friend Const SideButton As Integer = 21
    Friend Const SideGusset As Integer = 22
    ''' <summary>
    ''' BBackZipper, BGusset, BPlacket, BOverlap and BackOpening reuse 1 to 5, the same values as
    ''' SingleBreasted through SideZipper. A front and a back closure can only be told apart if they
    ''' are held in separate fields.
    ''' </summary>
    Friend Const BBackZipper As Integer = 1
    Friend Const BGusset As Integer = 2
    Friend Const BPlacket As Integer = 3
    Friend Const BOverlap As Integer = 4
    Friend Const BackOpening As Integer = 5
    Friend Const BLaceClosure As Integer = 16
    Friend Const BackHooks As Integer = 20
    ''' <summary>
    ''' BackButton is 8, the same value as ButtonPlacket, and it is declared after BackHooks (20)
    ''' rather than in value order.
    ''' </summary>
    Friend Const BackButton As Integer = 8

#End Region

#End Region

#Region "Neck Styles"

    ''' <summary>
    ''' Front neckline codes cover 1 to 61, each value used once. From CutOnStandNeck onward,
    ''' however, the declarations are no longer in value order.
    ''' </summary>
    Friend Const JewelNeck As Integer = 1
    Friend Const ScoopNeck As Integer = 2
    Friend Const VNeck As Integer = 3
    Friend Const BoatNeck As Integer = 4
    Friend Const SweetheartNeck As Integer = 5
    Friend Const SquareNeck As Integer = 6
    Friend Const FunnelNeck As Integer = 7
    Friend Const DrapedNeck As Integer = 8
    Friend Const TriangleNeck As Integer = 9
    Friend Const KeyholeNeck As Integer = 10
    Friend Const LapelNeck As Integer = 11
    Friend Const ShawlNeck As Integer = 12
    Friend Const SurpliceNeck As Integer = 13
    Friend Const BandNeck As Integer = 14
    Friend Const BuiltUpNeck As Integer = 15
    Friend Const CurvedVeeNeck As Integer = 16
    Friend Const VeeBoatNeck As Integer = 17
    Friend Const DiamondNeck As Integer = 18
    Friend Const HorseshoeNeck As Integer = 19
    Friend Const CowlNeck As Integer = 20
    Friend Const PleatedCowlNeck As Integer = 21
    Friend Const StraightNeck As Integer = 22
    Friend Const SabrinaNeck As Integer = 23
    Friend Const PleatedNeck As Integer = 24
    Friend Const ShirredNeck As Integer = 25
    Friend Const SteppedNeck As Integer = 26
    Friend Const TajNeck As Integer = 27
    Friend Const JeweledVeeNeck As Integer = 28
    Friend Const VeeFrontNeck As Integer = 29
    Friend Const DiagonalNeck As Integer = 30
    Friend Const VictorianNeck As Integer = 31
    Friend Const AsianNeck As Integer = 32
    Friend Const CrewNeck As Integer = 33
    Friend Const ShelleyNeck As Integer = 34
    Friend Const SallyNeck As Integer = 35
    Friend Const CardiganNeck As Integer = 36
    Friend Const GatheredNeck As Integer = 37
    ''' <summary>
    ''' CutOnStandNeck is 39 rather than 38. The skipped 38 is taken by PlungeNeck further down.
    ''' </summary>
    Friend Const CutOnStandNeck As Integer = 39
    Friend Const BellNeck As Integer = 40
    Friend Const DoublePointedNeck As Integer = 41
    Friend Const InvertedTriangleNeck As Integer = 42
    Friend Const HeartNeck As Integer = 43
    Friend Const NotchedSquareNeck As Integer = 44
    Friend Const NotchedVeeNeck As Integer = 45
    Friend Const OvalNeck As Integer = 46
    Friend Const OpenSquareNeck As Integer = 47
    Friend Const PetalNeck As Integer = 48
    ''' <summary>
    ''' PlungeNeck's 38 fills the gap after GatheredNeck (37), even though it is declared between
    ''' OpenSquareNeck (47) and PointedNeck (49).
    ''' </summary>
    Friend Const PlungeNeck As Integer = 38
    Friend Const PointedNeck As Integer = 49
    Friend Const PointedSweetheartNeck As Integer = 50
    Friend Const PointedUpVeeNeck As Integer = 51
    Friend Const RoundedSquareNeck As Integer = 52
    Friend Const ScallopedNeck As Integer = 53
    Friend Const StarNeck As Integer = 54
    Friend Const TeardropNeck As Integer = 55
    Friend Const TunicNeck As Integer = 56
    Friend Const CurvedShelleyNeck As Integer = 57
    Friend Const NotchedScoopNeck As Integer = 58
    Friend Const DiagonalKeyholeNeck As Integer = 59
    ''' <summary>
    ''' BraTopNeck and ElasticNeck are the highest front neckline codes, at 60 and 61.
    ''' </summary>
    Friend Const BraTopNeck As Integer = 60
    Friend Const ElasticNeck As Integer = 61

    'Back Neck Styles
    Friend Const BJewelNeck As Integer = 1
    ''' <summary>
    ''' Back neckline codes share some numbers with front names but not consistently. BScoopNeck and
    ''' ScoopNeck are both 2, yet BCowlNeck is 8 while CowlNeck is 20, so a front value cannot be
    ''' read as a back style.
    ''' </summary>
    Friend Const BScoopNeck As Integer = 2
    Friend Const BVNeck As Integer = 3
    Friend Const BBoatNeck As Integer = 4
    Friend Const BCurvedVeeNeck As Integer = 5
    Friend Const BSquareNeck As Integer = 6
    Friend Const BDiamondNeck As Integer = 7
    Friend Const BCowlNeck As Integer = 8
    Friend Const BPleatedCowlNeck As Integer = 9
    Friend Const BFunnelNeck As Integer = 10
    Friend Const BBuiltUpNeck As Integer = 11
    Friend Const BVictorianNeck As Integer = 12
    Friend Const BSabrinaNeck As Integer = 13
    Friend Const BKeyHoleNeck As Integer = 14
    ''' <summary>
    ''' RacerBack has no B prefix but sits inside the back neckline numbering, at 15.
    ''' </summary>
    Friend Const RacerBack As Integer = 15
    Friend Const BStraightNeck As Integer = 16
    Friend Const BCrewNeck As Integer = 17
    Friend Const BPlungeNeck As Integer = 18
    Friend Const BCutOnStandNeck As Integer = 19
    ''' <summary>
    ''' From BBellNeck on, the back values leave declaration order and fill 22 to 47. No back
    ''' neckline uses 20 or 21, so a stored 20 or 21 matches none of these names.
    ''' </summary>
    Friend Const BBellNeck As Integer = 41
    Friend Const BDoubleDiamondNeck As Integer = 22
    Friend Const BDoubleKeyholeNeck As Integer = 23
    Friend Const BDoublePointedNeck As Integer = 43
    Friend Const BDoubleTriangleNeck As Integer = 24
    Friend Const BHeartNeck As Integer = 30
    Friend Const BHorseshoeNeck As Integer = 26
    Friend Const BHexagonNeck As Integer = 25
    Friend Const BInvertedTriangleNeck As Integer = 27
    ''' <summary>
    ''' BKnottedNeck, BOpenCowlNeck, BOpenScallopNeck and BTunicNeck hold 44 to 47, the top of the
    ''' back range.
    ''' </summary>
    Friend Const BKnottedNeck As Integer = 44
    Friend Const BLacedNeck As Integer = 28
    Friend Const BOpenCowlNeck As Integer = 45
    Friend Const BOpenScallopNeck As Integer = 46
    Friend Const BOpenSquareNeck As Integer = 29
    Friend Const BOvalNeck As Integer = 40
    Friend Const BPetalNeck As Integer = 39
    Friend Const BPointedNeck As Integer = 31
    Friend Const BRoundedSquareNeck As Integer = 32
    Friend Const BScallopedNeck As Integer = 33
    Friend Const BStarNeck As Integer = 42
    Friend Const BSweetheartNeck As Integer = 34
    Friend Const BTeardropNeck As Integer = 35
    Friend Const BTunicNeck As Integer = 47
    Friend Const BTriangleNeck As Integer = 36
    Friend Const BWideDiamondNeck As Integer = 37
    Friend Const BWideVeeNeck As Integer = 38

#End Region

#Region "Sleeve Styles"

    ''' <summary>
    ''' Sleeve style codes run 1 to 54 in declaration order with no gaps or repeats.
    ''' </summary>
    Friend Const FacingSlv As Integer = 1
    Friend Const SetInSlv As Integer = 2
    Friend Const DartedCapSlv As Integer = 3
    Friend Const PetalSlv As Integer = 4
    Friend Const BellSlv As Integer = 5
    Friend Const SplitSlv As Integer = 6
    Friend Const CapSlv As Integer = 7
    Friend Const PuffSlv As Integer = 8
    Friend Const DartedSplitSlv As Integer = 9
    Friend Const CowlSlv As Integer = 10
    Friend Const PleatedSlv As Integer = 11
    Friend Const CircularSlv As Integer = 12
    Friend Const OffsetCircleSlv As Integer = 13
    Friend Const JulietSlv As Integer = 14
    Friend Const ShirredSlv As Integer = 15
    Friend Const TwoPieceSlv As Integer = 16
    Friend Const OverarmSeamSlv As Integer = 17
    Friend Const LegOMuttonSlv As Integer = 18
    Friend Const LanternSlv As Integer = 19
    Friend Const OversizedSlv As Integer = 20
    Friend Const RaglanSlv As Integer = 21
    Friend Const DolmanSlv As Integer = 22
    Friend Const KimonoSlv As Integer = 23
    Friend Const PeasantSlv As Integer = 24
    Friend Const RuffleSlv As Integer = 25
    Friend Const BishopSlv As Integer = 26
    Friend Const CutOnCapSlv As Integer = 27
    Friend Const HalfCircleSlv As Integer = 28
    Friend Const FlangeSlv As Integer = 29
    Friend Const FitFlareSlv As Integer = 30
    Friend Const ShortCapSlv As Integer = 31
    Friend Const TwoPcCurvedSlv As Integer = 32
    Friend Const ThreePcCurvedSlv As Integer = 33
    Friend Const FlaredGoredSlv As Integer = 34
    Friend Const JulietPointedSlv As Integer = 35
    Friend Const SlitSlv As Integer = 36
    Friend Const ShortFlangeSlv As Integer = 37
    Friend Const OffShoulderSlv As Integer = 38
    Friend Const BindingSlv As Integer = 39
    Friend Const DrapedSlv As Integer = 40
    Friend Const RuchedSlv As Integer = 41
    Friend Const FullOffShoulderSlv As Integer = 42
    Friend Const PuffedCapSlv As Integer = 43
    Friend Const CenterPlacketSlv As Integer = 44
    Friend Const CapeSlv As Integer = 45
    Friend Const ShapedTwoPcSlv As Integer = 46
    Friend Const MockTwoPcSlv As Integer = 47
    Friend Const CaftanSlv As Integer = 48
    Friend Const CutOnFlaredSlv As Integer = 49
    Friend Const CrescentSlv As Integer = 50
    Friend Const CapeletSlv As Integer = 51
    Friend Const MondrianSlv As Integer = 52
    Friend Const ColorBlockSlv As Integer = 53
    Friend Const ShirtSlv As Integer = 54

#End Region

#Region "Cuff Styles"

    ''' <summary>
    ''' Cuff codes run 1 to 24 in order, then MittenCuffs jumps to 100. The values 25 to 99 are
    ''' unused by any cuff.
    ''' </summary>
    Friend Const BarrelCuffs As Integer = 1
    Friend Const FrenchCuffs As Integer = 2
    Friend Const BandCuffs As Integer = 3
    Friend Const WesternCuffs As Integer = 4
    Friend Const FlounceCuffs As Integer = 5
    Friend Const OffsetFlounceCuffs As Integer = 6
    Friend Const RollUpCuffs As Integer = 7
    Friend Const RibCuffs As Integer = 8
    Friend Const WingCuffs As Integer = 9
    Friend Const HandkerchiefCuffs As Integer = 10
    Friend Const StandOutCuffs As Integer = 11
    Friend Const AngledCuffs As Integer = 12
    Friend Const TabCuffs As Integer = 13
    Friend Const MockFrenchCuffs As Integer = 14
    Friend Const PetalCuffs As Integer = 15
    Friend Const RuffleCuffs As Integer = 16
    Friend Const TieCuffs As Integer = 17
    Friend Const PleatedCuffs As Integer = 18
    Friend Const ShirtCuffs As Integer = 19
    Friend Const FacingCuffs As Integer = 20
    Friend Const BindingCuffs As Integer = 21
    Friend Const FoldBackCuffs As Integer = 22
    Friend Const FacedZipperCuffs As Integer = 23
    Friend Const CasingCuffs As Integer = 24
    ''' <summary>
    ''' 100 is also the value of panelInset, panelCrossed and HemRoundSide near the end of this
    ''' module. The shared value only matters if those names are compared against the same field as
    ''' the cuffs.
    ''' </summary>
    Friend Const MittenCuffs As Integer = 100

#End Region

#Region "Collar Styles"

    ''' <summary>
    ''' Collar codes run 0 to 63 without gaps, with Collarless at 0, so an Integer field left at its
    ''' default reads as no collar.
    ''' </summary>
    Friend Const Collarless As Integer = 0
    Friend Const ConvertibleCol As Integer = 1
    Friend Const ShirtCol As Integer = 2
    Friend Const DressShirtCol As Integer = 3
    Friend Const MandarinCol As Integer = 4
    Friend Const BandCol As Integer = 5
    Friend Const NehruCol As Integer = 6
    Friend Const WingTipCol As Integer = 7
    Friend Const KnitBandCol As Integer = 8
    Friend Const TurtleNeckCol As Integer = 9
    Friend Const BowTieCol As Integer = 10
    Friend Const TabCol As Integer = 11
    Friend Const RuffleCol As Integer = 12
    Friend Const FlatCol As Integer = 13
    Friend Const PeterPanCol As Integer = 14
    Friend Const SquareCol As Integer = 15
    Friend Const FittedHoodCol As Integer = 16
    Friend Const LooseHoodCol As Integer = 17
    Friend Const VNeckCol As Integer = 18
    Friend Const SailorCol As Integer = 19
    Friend Const SailorInsetCol As Integer = 20
    Friend Const ItalianCol As Integer = 21
    Friend Const FlounceCol As Integer = 22
    Friend Const CrossoverCol As Integer = 23
    Friend Const ScoopNeckCol As Integer = 24
    Friend Const SquareNeckCol As Integer = 25
    Friend Const NotchedCol As Integer = 26
    Friend Const ShawlCol As Integer = 27
    Friend Const RevereCol As Integer = 28
    Friend Const RibbingCol As Integer = 29
    Friend Const DartedCol As Integer = 30
    Friend Const InsetCowlCol As Integer = 31
    Friend Const WrappedTieCol As Integer = 32
    Friend Const DrapedCol As Integer = 33
    Friend Const BoatNeckCol As Integer = 34
    Friend Const GatheredCol As Integer = 35
    Friend Const StandFallCol As Integer = 36
    Friend Const SportCol As Integer = 37
    Friend Const BindingCol As Integer = 38
    Friend Const PleatedCol As Integer = 39
    Friend Const CowlCol As Integer = 40
    Friend Const SportHoodCol As Integer = 41
    Friend Const HenleyCol As Integer = 42
    Friend Const MockTurtleneckCol As Integer = 43
    Friend Const VeeNotchedCol As Integer = 44
    Friend Const VeeStarCol As Integer = 45
    Friend Const VeeWingCol As Integer = 46
    Friend Const VeeCloverCol As Integer = 47
    Friend Const CutOnBandCol As Integer = 48
    Friend Const OffShoulderCol As Integer = 49
    Friend Const VeeRibbingCol As Integer = 50
    Friend Const ShapedHoodCol As Integer = 51
    Friend Const CapeCol As Integer = 52
    Friend Const BerthaCol As Integer = 53
    Friend Const SideDrapeCol As Integer = 54
    Friend Const WrappedConvertibleCol As Integer = 55
    Friend Const WrappedVeeCol As Integer = 56
    Friend Const WrappedFlatCol As Integer = 57
    Friend Const FlatJabotCol As Integer = 58
    Friend Const VeeJabotCol As Integer = 59
    Friend Const VeeTieCol As Integer = 60
    Friend Const FlatTieCol As Integer = 61
    Friend Const ShoulderTiesCol As Integer = 62
    Friend Const BackTieCol As Integer = 63

#Region "Facings"

    ''' <summary>
    ''' Neck finish codes form their own 0 to 3 scale, with NoNeckFacing at 0 and NeckBinding at 3.
    ''' </summary>
    Friend Const NoNeckFacing As Integer = 0
    Friend Const NeckFacing As Integer = 1
    Friend Const NeckFacingSlit As Integer = 2
    Friend Const NeckBinding As Integer = 3

#End Region

#End Region

#Region "Lapel Styles"

    ''' <summary>
    ''' Lapel, notch and shawl collar codes each start at 1 with no zero entry, so a default 0
    ''' selects none of them.
    ''' </summary>
    Friend Const TraditionalLapel As Integer = 1
    Friend Const PeakedLapel As Integer = 2
    Friend Const SquaredLapel As Integer = 3

#End Region

#Region "Notch Styles"

    Friend Const StraightNotch As Integer = 1
    Friend Const CloverNotch As Integer = 2

#End Region

#Region "Shawl Collar Styles"

    ''' <summary>
    ''' ShawlVNotch through ShawlRoundNotch (1 to 3) have the same values as TraditionalLapel
    ''' through SquaredLapel. The two groups must be stored separately to stay distinct.
    ''' </summary>
    Friend Const ShawlVNotch As Integer = 1
    Friend Const ShawlSquareNotch As Integer = 2
    Friend Const ShawlRoundNotch As Integer = 3

#End Region

#End Region

#Region "Leg Pants"


    ''' <summary>
    ''' Leg cut codes (1 to 5) and pant length codes (1 to 5) are two independent scales, so SlimCut
    ''' and PantLenShorts are equal.
    ''' </summary>
    Friend Const SlimCut As Integer = 1
    Friend Const TaperedCut As Integer = 2
    Friend Const FlaredCut As Integer = 3
    Friend Const StraightCut As Integer = 4
    Friend Const BootCut As Integer = 5

    ''' <summary>
    ''' Pant lengths are numbered separately from skirt and sheath lengths. A knee length is 3 here,
    ''' 2 in the skirt scale and 3 in the sheath scale.
    ''' </summary>
    Friend Const PantLenShorts As Integer = 1
    Friend Const PantLenBermuda As Integer = 2
    Friend Const PantLenKnee As Integer = 3
    Friend Const PantLenCapri As Integer = 4
    Friend Const PantLenAnkle As Integer = 5

    ''' <summary>
    ''' Waist finish codes run 1 to 15 in order. The fit codes below restart at 1, so Waistband and
    ''' WaistFitted are equal.
    ''' </summary>
    Friend Const Waistband As Integer = 1
    Friend Const WaistFacing As Integer = 2
    Friend Const WaistCasing As Integer = 3
    Friend Const WaistElasticBack As Integer = 4
    Friend Const WaistHighWaist As Integer = 5
    Friend Const WaistContoured As Integer = 6
    Friend Const WaistElasticFront As Integer = 7
    Friend Const WaistDartsElastic As Integer = 8
    Friend Const WaistYoked As Integer = 9
    Friend Const WaistCurved As Integer = 10
    Friend Const WaistFacedElastic As Integer = 11
    Friend Const WaistDrawstring As Integer = 12
    Friend Const WaistRibbing As Integer = 13
    Friend Const WaistInsetPanel As Integer = 14
    Friend Const WaistPlacketTie As Integer = 15

    ''' <summary>
    ''' The fit values are declared out of numeric order: WaistFitted is 1, WaistSemiFitted is 3 and
    ''' WaistUnfitted is 2. Semi-fitted is therefore the largest value, and a numeric comparison
    ''' does not place it between the other two.
    ''' </summary>
    Friend Const WaistFitted As Integer = 1
    Friend Const WaistSemiFitted As Integer = 3
    Friend Const WaistUnfitted As Integer = 2

#End Region

#Region "Yoke Styles"

    ''' <summary>
    ''' Yoke seam placement (1 to 5) and yoke shape (1 to 4) are separate scales starting at 1, so
    ''' YokeSeamArmscye and YokeStyleStraight share a value.
    ''' </summary>
    Friend Const YokeSeamArmscye As Integer = 1
    Friend Const YokeSeamShoulder As Integer = 2
    Friend Const YokeSeamChest As Integer = 3
    Friend Const YokeSeamNeck As Integer = 4
    Friend Const YokeSeamTuxedo As Integer = 5

    Friend Const YokeStyleStraight As Integer = 1
    Friend Const YokeStyleCurved As Integer = 2
    Friend Const YokeStyleVee As Integer = 3
    Friend Const YokeStyleTieFront As Integer = 4

#End Region

#Region "Hem Styles"

    ''' <summary>
    ''' Hem shape codes run 1 to 10, then HemFlared, HemTapered and HemGores reuse 2, 3 and 4.
    ''' HemFlared equals HemShirtTail, HemTapered equals HemVFront and HemGores equals HemWeskit. A
    ''' Select Case naming both members of a pair sends that value to whichever Case comes first.
    ''' </summary>
    Friend Const HemStraight As Integer = 1
    Friend Const HemShirtTail As Integer = 2
    Friend Const HemVFront As Integer = 3
    Friend Const HemWeskit As Integer = 4
    Friend Const HemVSide As Integer = 5
    Friend Const HemRoundFront As Integer = 6
    Friend Const HemVBack As Integer = 7
    Friend Const HemFishTail As Integer = 8
    Friend Const HemHighLow As Integer = 9
    Friend Const HemVFrontBack As Integer = 10
    Friend Const HemFlared As Integer = 2
    Friend Const HemTapered As Integer = 3
    Friend Const HemGores As Integer = 4

#Region "Pants"


    ''' <summary>
    ''' Pant hem codes run 1 to 15 in order, independent of the hem shapes above. PantHemBand is 2,
    ''' the same as HemShirtTail and HemFlared.
    ''' </summary>
    Friend Const PantHemStirrups As Integer = 1
    Friend Const PantHemBand As Integer = 2
    Friend Const PantHemGodets As Integer = 3
    Friend Const PantHemFlounce As Integer = 4
    Friend Const PantHemCuffs As Integer = 5
    Friend Const PantHemRuffles As Integer = 6
    Friend Const PantHemScallops As Integer = 7
    Friend Const PantHemPoints As Integer = 8
    Friend Const PantHemHandkerchief As Integer = 9
    Friend Const PantHemRibbing As Integer = 10
    Friend Const PantHemPleats As Integer = 11
    Friend Const PantHemFooties As Integer = 12
    Friend Const PantHemCurved As Integer = 13
    Friend Const PantHemCasing As Integer = 14
    Friend Const PantHemBandGathered As Integer = 15

#End Region

#Region "Skirt Styles"

    ''' <summary>
    ''' Skirt hem codes run 0 to 10, with SkirtHemNone at 0. SkirtHemRuffles is 1 whereas
    ''' PantHemRuffles is 6, so pant and skirt hem values are not interchangeable.
    ''' </summary>
    Friend Const SkirtHemNone As Integer = 0
    Friend Const SkirtHemRuffles As Integer = 1
    Friend Const SkirtHemFlounce As Integer = 2
    Friend Const SkirtHemGraduated As Integer = 3
    Friend Const SkirtHemScallops As Integer = 4
    Friend Const SkirtHemPoints As Integer = 5
    Friend Const SkirtHemGodets As Integer = 6
    Friend Const SkirtHemHandkerchief As Integer = 7
    Friend Const SkirtHemRibbing As Integer = 8
    Friend Const SkirtHemPleats As Integer = 9
    Friend Const SkirtHemBand As Integer = 10

#End Region

#Region "Pocket Angle Options"

#End Region

#End Region

#Region "Pockets"

#Region "Pocket Shape options"
    'straight, curved, gthers

    Friend Const DartShapeStraight As Integer = 0
    ''' <summary>
    ''' The shape codes run 0 to 2 with the straight shape at 0, so a field left at its default
    ''' reads as straight.
    ''' </summary>
    Friend Const DartShapeCurved As Integer = 1
    Friend Const DartShapeGathers As Integer = 2

#End Region

    ''' <summary>
    ''' Pocket codes cover 1 to 11 once each. pktScoop (7) is declared before pktWestern (6), and
    ''' pktJeans (9) before pktSlash (8).
    ''' </summary>
    Friend Const pktZipPouch As Integer = 1
    Friend Const pktWelt As Integer = 2
    Friend Const pktInseam As Integer = 3
    Friend Const pktControl As Integer = 4
    Friend Const pktTrouser As Integer = 5
    Friend Const pktScoop As Integer = 7
    Friend Const pktWestern As Integer = 6
    Friend Const pktJeans As Integer = 9
    Friend Const pktSlash As Integer = 8
    Friend Const pktFrontHip As Integer = 10
    Friend Const pktInset As Integer = 11

#End Region

#Region "Skirt"

    ''' <summary>
    ''' Skirt style codes run 1 to 23 in order. The skirt yoke codes below restart at 1, so
    ''' sktClassic and sktYokeStraight are equal.
    ''' </summary>
    Friend Const sktClassic As Integer = 1
    Friend Const sktTrouserPleats As Integer = 2
    Friend Const sktCircle As Integer = 3
    Friend Const sktGathered As Integer = 4
    Friend Const sktGored As Integer = 5
    Friend Const sktYoked As Integer = 6
    Friend Const sktKnife As Integer = 7
    Friend Const sktSlinky As Integer = 8
    Friend Const sktALine As Integer = 9
    Friend Const sktInsetHem As Integer = 10
    Friend Const sktHandkerchief As Integer = 11
    Friend Const sktTiered As Integer = 12
    Friend Const sktChevron As Integer = 13
    Friend Const sktAsymmetrical As Integer = 14
    Friend Const sktEightPanel As Integer = 15
    Friend Const sktFlounced As Integer = 16
    Friend Const sktDraped As Integer = 17
    Friend Const sktWrap As Integer = 18
    Friend Const sktBoxPleats As Integer = 19
    Friend Const sktScarfHem As Integer = 20
    Friend Const sktWrapAround As Integer = 21
    Friend Const sktTrumpet As Integer = 22
    Friend Const sktEmpirePleated As Integer = 23

    ''' <summary>
    ''' Skirt yoke codes run 1 to 7, one per yoke treatment, with no zero entry.
    ''' </summary>
    Friend Const sktYokeStraight As Integer = 1
    Friend Const sktYokeGathers As Integer = 2
    Friend Const sktYokeGored As Integer = 3
    Friend Const sktYokePleated As Integer = 4
    Friend Const sktYokeHandkerchief As Integer = 5
    Friend Const sktYokeDraped As Integer = 6
    Friend Const sktYokeCircle As Integer = 7

#Region "Pleat Placement"

    ''' <summary>
    ''' Pleat placement codes run 1 to 5, covering centre front, centre back and side seam pleats,
    ''' then front and back kick pleats.
    ''' </summary>
    Friend Const CfPleat As Integer = 1
    Friend Const CbPleat As Integer = 2
    Friend Const SsPleat As Integer = 3
    Friend Const FKickPleat As Integer = 4
    Friend Const BKickPleat As Integer = 5

#End Region

#End Region

#Region "Dart and Pleat Options"

    ''' <summary>
    ''' dtTrouserPleats and sktTrouserPleats are both 2, but dtBoxPleats is 3 while sktBoxPleats is
    ''' 19. The two groups cannot be mapped onto each other by value.
    ''' </summary>
    Friend Const dtDarts As Integer = 1
    Friend Const dtTrouserPleats As Integer = 2
    Friend Const dtBoxPleats As Integer = 3
    Friend Const dtPrincess As Integer = 4

#End Region

#Region "Sleeve Length"

    ''' <summary>
    ''' Sleeve length codes run 1 to 4 and have no zero entry.
    ''' </summary>
    Friend Const SlvLenShort As Integer = 1
    Friend Const SlvLenElbow As Integer = 2
    Friend Const SlvLenThreeQtr As Integer = 3
    Friend Const SlvLenWrist As Integer = 4

#End Region

#Region "Sleeve Seam Placement"

    ''' <summary>
    ''' Sleeve seam codes run 1 to 9 in declaration order.
    ''' </summary>
    Friend Const slvSeamTapered As Integer = 1
    Friend Const slvSeamStraight As Integer = 2
    Friend Const slvSeamCurved As Integer = 3
    Friend Const slvSeamWristDart As Integer = 4
    Friend Const slvSeamElbowDart As Integer = 5
    Friend Const slvSeamFlared As Integer = 6
    Friend Const slvSeamCutOn As Integer = 7
    Friend Const slvSeamSewnOn As Integer = 8
    Friend Const slvSeamPinnedOn As Integer = 9

#End Region

#Region "Sleeve Hem"

    ''' <summary>
    ''' Sleeve hem codes cover 1 to 8 once each. slvHemWingTip (8) is declared before slvHemGodet
    ''' (7).
    ''' </summary>
    Friend Const slvHemStraight As Integer = 1
    Friend Const slvHemCurved As Integer = 2
    Friend Const slvHemGathered As Integer = 3
    Friend Const slvHemPleated As Integer = 4
    Friend Const slvHemNotched As Integer = 5
    Friend Const slvHemPointed As Integer = 6
    Friend Const slvHemWingTip As Integer = 8
    Friend Const slvHemGodet As Integer = 7

#End Region

#Region "Skirt Wrap"

    ''' <summary>
    ''' Wrap edge shapes for skirts run 1 to 6 in declaration order.
    ''' </summary>
    Friend Const sktWrapStraight As Integer = 1
    Friend Const sktWrapDiagonal As Integer = 2
    Friend Const sktWrapRounded As Integer = 3
    Friend Const sktWrapCurved As Integer = 4
    Friend Const sktWrapScalloped As Integer = 5
    Friend Const sktWrapPetal As Integer = 6

#End Region

#Region "Train Type"

    ''' <summary>
    ''' Train codes run 1 to 3, with no zero entry for a dress without a train.
    ''' </summary>
    Friend Const TrainCutOn As Integer = 1
    Friend Const TrainDetached As Integer = 2
    Friend Const TrainGodet As Integer = 3

#End Region

#Region "Number of gores"

    ''' <summary>
    ''' These constants hold a choice index, not a gore count: Gores8 is 1 and Gores10 is 2. Code
    ''' that needs the number of gores has to turn 1 into 8 and 2 into 10 itself, rather than use
    ''' the stored value.
    ''' </summary>
    Friend Const Gores8 As Integer = 1
    Friend Const Gores10 As Integer = 2

#End Region

#Region "Sheath"

    ''' <summary>
    ''' Sheath lengths run 1 to 6 with sheathLenShort first, one entry more than the skirt scale
    ''' below. The shared names are therefore offset by one: sheathLenKnee is 3 but skirtLenKnee is
    ''' 2, and sheathLenFloor is 6 but skirtLenFloor is 5.
    ''' </summary>
    Friend Const sheathLenShort As Integer = 1
    Friend Const sheathLenMini As Integer = 2
    Friend Const sheathLenKnee As Integer = 3
    Friend Const sheathLenMidi As Integer = 4
    Friend Const sheathLenMaxi As Integer = 5
    Friend Const sheathLenFloor As Integer = 6
#End Region

#Region "Skirt Length"

    ''' <summary>
    ''' Skirt lengths run 1 to 5 and start at mini, with no short entry.
    ''' </summary>
    Friend Const skirtLenMini As Integer = 1
    Friend Const skirtLenKnee As Integer = 2
    Friend Const skirtLenMidi As Integer = 3
    Friend Const skirtLenMaxi As Integer = 4
    Friend Const skirtLenFloor As Integer = 5

#End Region

#Region "Waist Styles"

    'Waistline
    Friend Const waistStraight As Integer = 1
    ''' <summary>
    ''' Waistline shape codes run 1 to 3, starting with waistStraight just above. None is 0.
    ''' </summary>
    Friend Const waistPointedUp As Integer = 2
    Friend Const waistPointedDown As Integer = 3

#End Region

#Region "Coat/Jacket/Cape Length"


    ''' <summary>
    ''' Coat, jacket and cape lengths run 1 to 3.
    ''' </summary>
    Friend Const ShortLength As Integer = 1
    Friend Const KneeLength As Integer = 2
    Friend Const LongLength As Integer = 3

#End Region

#Region "Slv styles"


    ''' <summary>
    ''' These sleeve codes take 3, 4, 5, 6, 8 and 9, skipping 1, 2 and 7. Each one equals a code in
    ''' the main sleeve list (3 is DartedCapSlv, 8 is PuffSlv), so they cannot share a field with
    ''' those codes and stay distinguishable.
    ''' </summary>
    Friend Const LappetSlv As Integer = 3
    Friend Const HouppelandeSlv As Integer = 4
    Friend Const KirtleSlv As Integer = 5
    Friend Const ShapedSlv As Integer = 6
    Friend Const CutOutSlv As Integer = 8
    Friend Const TwoPcHouppelandeSlv As Integer = 9

#End Region

#Region "Panel Hem Shapes"


    ''' <summary>
    ''' Panel hem shapes and panel hem wave treatments are both numbered 1 to 3, so pnlPointed and
    ''' pnlFlared are both 1.
    ''' </summary>
    Friend Const pnlPointed As Integer = 1
    Friend Const pnlScalloped As Integer = 2
    Friend Const pnlSquared As Integer = 3

#End Region

#Region "Panel Hem waves"


    Friend Const pnlFlared As Integer = 1
    Friend Const pnlGathered As Integer = 2
    Friend Const pnlPleated As Integer = 3

#End Region

#Region "Bodice Styles"


    ''' <summary>
    ''' Bodice style codes run 1 to 4. bodDolman and bodHalter have values unrelated to DolmanArm
    ''' and HalterArm.
    ''' </summary>
    Friend Const bodClassic As Integer = 1
    Friend Const bodDolman As Integer = 2
    Friend Const bodHalter As Integer = 3
    Friend Const bodSquare As Integer = 4

#End Region

#Region " Bodice Direction"


    ''' <summary>
    ''' Direction codes start at 0 with bodLeft, so an unset Integer reads as left. bodRightFlipped
    ''' is 2.
    ''' </summary>
    Friend Const bodLeft As Integer = 0
    Friend Const bodRight As Integer = 1
    Friend Const bodRightFlipped As Integer = 2

#End Region

#Region " Zip Placement"


    ''' <summary>
    ''' Zipper application codes run 0 to 4. ZipTypeCentered is 0, so an unset value reads as
    ''' centred.
    ''' </summary>
    Friend Const ZipTypeCentered As Integer = 0
    Friend Const ZipTypeLapped As Integer = 1
    Friend Const ZipTypeInvisible As Integer = 2
    Friend Const ZipTypeSeparating As Integer = 3
    Friend Const ZipTypeExposed As Integer = 4

#End Region

#Region "Leotard"

    ''' <summary>
    ''' Leotard leg cut codes run 1 to 6 in declaration order.
    ''' </summary>
    Friend Const leoHipCut As Integer = 1
    Friend Const leoHighHipCut As Integer = 2
    Friend Const leoHighCut As Integer = 3
    Friend Const leoThighCut As Integer = 4
    Friend Const leoLittleBoy As Integer = 5
    Friend Const leoFlounced As Integer = 6

#End Region

#Region "Bra Types"

#Region "Bra Closures"

    ''' <summary>
    ''' Bra closure codes (1 to 6) are separate from the top closures. braClosureFrontHooks is 2,
    ''' while FrontHooks is 18 and BackHooks is 20.
    ''' </summary>
    Friend Const braClosureBackHooks As Integer = 1
    Friend Const braClosureFrontHooks As Integer = 2
    Friend Const braClosureFrontClasp As Integer = 3
    Friend Const braClosureVelcro As Integer = 4
    Friend Const braClosureBackLacing As Integer = 5
    Friend Const braClosureFrontLacing As Integer = 6

#End Region

#End Region

    ''' <summary>
    ''' panelInset and panelCrossed are both 100, so a test for one of them also matches the other.
    ''' </summary>
    Friend Const panelInset As Integer = 100
    Friend Const panelCrossed As Integer = 100

    ''' <summary>
    ''' HemRoundSide is 100, outside the 1 to 10 range of the other hem shape codes.
    ''' </summary>
    Friend Const HemRoundSide As Integer = 100

#Const TwoWay = 2
#Const FourWay = 4

#Region " Bra styles"


    ''' <summary>
    ''' Bra style codes run 1 to 4. The TwoWay and FourWay #Const lines just above are conditional
    ''' compilation constants that only #If directives can read, and they are unrelated to stTwoWay
    ''' (6) and stFourWay (7).
    ''' </summary>
    Friend Const StyleBraTop As Integer = 1
    Friend Const StyleVFront As Integer = 2
    Friend Const StyleSweetheart As Integer = 3
    Friend Const StyleStraight As Integer = 4

#End Region

#Region "HTML-Related Constants"
    ''' <summary>
    ''' The dividers are Friend variables, not Const, so any code in the assembly can reassign them
    ''' and every later reader sees the change. Each holds a complete HTML div whose CSS class sets
    ''' the colour, and the doubled quotes in the literal become single quote characters in the
    ''' markup.
    ''' </summary>
    Friend gsBlueDivider As String = "<div class=""style-blue-dashed"">==================================================</div>"
    Friend gsGreenDivider As String = "<div class=""style-green-dashed"">==================================================</div>"
    Friend gsRedDivider As String = "<div class=""style-red-dashed"">==================================================</div>"
    ''' <summary>
    ''' The gold divider uses the orange-dashed class, as do gsGoldDividerSM and gsOrangeStar.
    ''' </summary>
    Friend gsGoldDivider As String = "<div class=""style-orange-dashed"">==================================================</div>"
    Friend gsGrayDivider As String = "<div class=""style-dk-gray-dashed"">==================================================</div>"

    ''' <summary>
    ''' The SM variants use the same classes as the dividers above, with a shorter run of equals
    ''' signs.
    ''' </summary>
    Friend gsBlueDividerSM As String = "<div class=""style-blue-dashed"">===================================</div>"
    Friend gsGreenDividerSM As String = "<div class=""style-green-dashed"">===================================</div>"
    Friend gsRedDividerSM As String = "<div class=""style-red-dashed"">===================================</div>"
    Friend gsGoldDividerSM As String = "<div class=""style-orange-dashed"">===================================</div>"
    Friend gsGrayDividerSM As String = "<div class=""style-dk-gray-dashed"">===================================</div>"

    ''' <summary>
    ''' This is a still shorter divider, and blue is the only colour defined at this length.
    ''' </summary>
    Friend gsBlueDividerMeas As String = "<div class=""style-blue-dashed"">=====================</div>"

    ''' <summary>
    ''' The stars are spans rather than divs, so they stay inline inside surrounding text. Their
    ''' colour again comes only from the class.
    ''' </summary>
    Friend gsBlueStar As String = "<span class=""blue-star"">*</span>"
    Friend gsRedStar As String = "<span class=""red-star"">*</span>"
    Friend gsGreenStar As String = "<span class=""green-star"">*</span>"
    Friend gsOrangeStar As String = "<span class=""orange-star"">*</span>"
    Friend gsGrayStar As String = "<span class=""gray-star"">*</span>"
#End Region


End Module
