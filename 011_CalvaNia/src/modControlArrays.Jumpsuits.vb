' Binds the jumpsuit screen's controls to this module's shared variables and arrays, so that code
' working through those shared names acts on frmJumpsuits. LoadJumpsuitControlArrays is the only
' member, and it is a flat run of assignments with no branching: each control is read from
' frmJumpsuits and stored under a shared name, which is often spelled differently from the form's.
' It has to run before any shared code reads these names for this screen, because each name holds
' only what was last stored in it. Array slots it does not assign keep their earlier contents.
Partial Module modControlArrays
    ''' <summary>
    ''' Controls are reference types, so each assignment stores a reference and copies no state.
    ''' Afterwards a shared name is the live control on the form: setting Text, Checked or Enabled
    ''' through it changes frmJumpsuits at once, and reading it reads the control's current value.
    ''' </summary>
    Friend Sub LoadJumpsuitControlArrays()
        ' The toolbar names match the form's exactly. Further down, many shared names differ from
        ' the form's (picStyleFront, cmbBTorsoDartPosition, cmbSleeveHemCir, cmbHemWidth and
        ' others), so search for a control's users by the name on the left of the assignment, not
        ' the one on the right.
        tbHome = frmJumpsuits.tbHome
        tbCharts = frmJumpsuits.tbCharts
        tbDefaults = frmJumpsuits.tbDefaults
        tbSave = frmJumpsuits.tbSave
        tbPrint = frmJumpsuits.tbPrint
        tbSloper = frmJumpsuits.tbSloper
        tbHelp = frmJumpsuits.tbHelp
        tbZoomAll = frmJumpsuits.tbZoomAll
        tbZoomWin = frmJumpsuits.tbZoomWin
        tbFullScreen = frmJumpsuits.tbFullScreen
        tbEase = frmJumpsuits.tbEase
        tbDecimal = frmJumpsuits.tbDecimal

        ' These display controls are only bound here. This method does not load, draw or clear
        ' their content.
        webSummary = frmJumpsuits.webSummary
        webDimensions = frmJumpsuits.webDimensions
        CAD1 = frmJumpsuits.CAD1
        CAD2 = frmJumpsuits.CAD2
        CAD3 = frmJumpsuits.CAD3
        ' The shared names drop the form's second "Pic": picStyleFront points at picStylePicFront,
        ' and picStyleBack at picStylePicBack.
        picStyleFront = frmJumpsuits.picStylePicFront
        picStyleBack = frmJumpsuits.picStylePicBack


        cmbBraSize = frmJumpsuits.cmbBraSize
        cmbFNeckDepth = frmJumpsuits.cmbFNeckDepth
        cmbBNeckDepth = frmJumpsuits.cmbBNeckDepth
        cmbNeckPoint = frmJumpsuits.cmbNeckPoint
        cmbNeckWidth = frmJumpsuits.cmbNeckWidth
        cmbNeckSplit = frmJumpsuits.cmbNeckSplit
        cmbButton = frmJumpsuits.cmbButton
        cmbSideDartPos = frmJumpsuits.cmbSideDartPos
        cmbShoulderDartPos = frmJumpsuits.cmbShoulderDartPos
        cmbBShoulderDartLen = frmJumpsuits.cmbBShoulderDartLen
        cmbFLDartLength = frmJumpsuits.cmbFLDartLength
        cmbBLDartLength = frmJumpsuits.cmbBLDartLength
        cmbFUDartLength = frmJumpsuits.cmbFUDartLength
        cmbBUDartLength = frmJumpsuits.cmbBUDartLength
        ' The shared name is longer than the form's, because cmbBTorsoDartPosition points at
        ' cmbBTorsoDartPos. Keep it apart from cmbBDartPosition, which is bound near the end to a
        ' different control.
        cmbBTorsoDartPosition = frmJumpsuits.cmbBTorsoDartPos

        cmbSideArmPoint = frmJumpsuits.cmbSideArmPoint
        cmbSideWaistPoint = frmJumpsuits.cmbSideWaistPoint
        cmbSideHipPoint = frmJumpsuits.cmbSideHipPoint
        cmbShoulderHeight = frmJumpsuits.cmbShoulderHeight
        cmbShoulderLength = frmJumpsuits.cmbShoulderLength
        cmbShoulderPoint = frmJumpsuits.cmbShoulderPoint
        cmbArmhole = frmJumpsuits.cmbArmhole
        cmbDartOverride = frmJumpsuits.cmbDartOverride
        cmbCfExtension = frmJumpsuits.cmbCfExtension
        cmbCbExtension = frmJumpsuits.cmbCbExtension
        cmbDartPtVert = frmJumpsuits.cmbDartPtVert
        cmbDartPtHorz = frmJumpsuits.cmbDartPtHorz
        cmbFYokeDepth = frmJumpsuits.cmbFYokeDepth
        cmbBYokeDepth = frmJumpsuits.cmbBYokeDepth
        cmbLength = frmJumpsuits.cmbLength
        cmbHipDepth = frmJumpsuits.cmbHipDepth
        cmbHipShape = frmJumpsuits.cmbHipShape
        cmbKneeDepth = frmJumpsuits.cmbKneeDepth
        cmbFlareDepth = frmJumpsuits.cmbFlareDepth
        cmbKneeWidth = frmJumpsuits.cmbKneeWidth
        cmbHemCir = frmJumpsuits.cmbHemCir
        ' cmbPantFlare and cmbFlare on the next line both receive frmJumpsuits.cmbFlare, so on
        ' this screen they are one control under two names. A value set through one is read back
        ' through the other, and code that fills or clears both does so to the same control twice.
        cmbPantFlare = frmJumpsuits.cmbFlare
        cmbFlare = frmJumpsuits.cmbFlare
        cmbLPocketWidth = frmJumpsuits.cmbLPocketWidth
        cmbLPocketHeight = frmJumpsuits.cmbLPocketHeight
        cmbPktDepth = frmJumpsuits.cmbPktDepth
        cmbPktOpen = frmJumpsuits.cmbPktOpen
        cmbPktBag = frmJumpsuits.cmbPktBag
        ' cmbSleeveHemCir is bound to the form's cmbSleeveHem. That is a different control from
        ' cmbSleeveHemWidth a few lines below, despite the similar names.
        cmbSleeveHemCir = frmJumpsuits.cmbSleeveHem
        cmbSleeveCuffWidth = frmJumpsuits.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmJumpsuits.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmJumpsuits.cmbSleeveCapHeight
        cmbSleeveLength = frmJumpsuits.cmbSleeveLength
        cmbSleeveHemWidth = frmJumpsuits.cmbSleeveHemWidth
        cmbSleeveGathers = frmJumpsuits.cmbSleeveGathers
        cmbSleeveFlare = frmJumpsuits.cmbSleeveFlare
        cmbSleeveElbowCir = frmJumpsuits.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmJumpsuits.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmJumpsuits.cmbSleevePleatWidth
        cmbCollar = frmJumpsuits.cmbCollar
        cmbCollarPoints = frmJumpsuits.cmbCollarPoints
        cmbCollarSpread = frmJumpsuits.cmbCollarSpread
        cmbNotchWidth = frmJumpsuits.cmbNotchWidth
        cmbNotchDepth = frmJumpsuits.cmbNotchDepth
        cmbNotchPoint = frmJumpsuits.cmbNotchPoint
        cmbLapelAngle = frmJumpsuits.cmbLapelAngle
        cmbLapelWidth = frmJumpsuits.cmbLapelWidth
        cmbPeakDepth = frmJumpsuits.cmbPeakDepth
        cmbNotchAngle = frmJumpsuits.cmbNotchAngle
        cmbFCrotchExt = frmJumpsuits.cmbFCrotchExt
        cmbBCrotchExt = frmJumpsuits.cmbBCrotchExt
        cmbGodetHeight = frmJumpsuits.cmbGodetHeight
        cmbGodetWidth = frmJumpsuits.cmbGodetWidth
        cmbRuffleWidth = frmJumpsuits.cmbRuffleWidth
        cmbRuffleGathers = frmJumpsuits.cmbRuffleGathers
        cmbCuffWidth = frmJumpsuits.cmbCuffWidth
        cmbBlousing = frmJumpsuits.cmbBlousing
        cmbRaiseWaistline = frmJumpsuits.cmbRaiseWaistline
        ' These ease controls are combo fields, separate from the tbEase toolbar item bound at the
        ' top.
        cmbChestEase = frmJumpsuits.cmbChestEase
        cmbWaistEase = frmJumpsuits.cmbWaistEase
        cmbHipEase = frmJumpsuits.cmbHipEase
        cmbCrotchEase = frmJumpsuits.cmbCrotchEase
        cmbSeams = frmJumpsuits.cmbSeams
        cmbFacings = frmJumpsuits.cmbFacings
        ' cmbHemWidth takes the form's cmbHem, so code that uses cmbHemWidth reads and writes that
        ' control.
        cmbHemWidth = frmJumpsuits.cmbHem

        ' Option-button arrays are filled by index, and the index is the number at the end of the
        ' form control's name, so StyleBtns(5) is optStyle5. Each array must already be allocated
        ' with an upper bound at least as high as the highest index used here (24 for StyleBtns).
        ' An unallocated array raises NullReferenceException, and a short one raises
        ' IndexOutOfRangeException at the first index past its end; either way the bindings after
        ' that point are not made.
        StyleBtns(1) = frmJumpsuits.optStyle1
        StyleBtns(2) = frmJumpsuits.optStyle2
        StyleBtns(3) = frmJumpsuits.optStyle3
        StyleBtns(4) = frmJumpsuits.optStyle4
        StyleBtns(5) = frmJumpsuits.optStyle5
        StyleBtns(6) = frmJumpsuits.optStyle6
        StyleBtns(7) = frmJumpsuits.optStyle7
        StyleBtns(8) = frmJumpsuits.optStyle8
        StyleBtns(9) = frmJumpsuits.optStyle9
        StyleBtns(10) = frmJumpsuits.optStyle10
        StyleBtns(11) = frmJumpsuits.optStyle11
        ' Index 12 is skipped, and so are 15 and 16 after optStyle14. This method leaves those
        ' three slots as they were, which is Nothing unless some other code stored a control
        ' there, so a loop over StyleBtns must tolerate such entries.
        StyleBtns(13) = frmJumpsuits.optStyle13
        StyleBtns(14) = frmJumpsuits.optStyle14
        StyleBtns(17) = frmJumpsuits.optStyle17
        StyleBtns(18) = frmJumpsuits.optStyle18
        StyleBtns(19) = frmJumpsuits.optStyle19
        StyleBtns(20) = frmJumpsuits.optStyle20
        StyleBtns(21) = frmJumpsuits.optStyle21
        StyleBtns(22) = frmJumpsuits.optStyle22
        StyleBtns(23) = frmJumpsuits.optStyle23
        StyleBtns(24) = frmJumpsuits.optStyle24
        ' StylelineBtns is filled from 1 to 4, and slot 0, if the array has one, is not touched.
        ' The same holds for every array below whose first assignment is at index 1.
        StylelineBtns(1) = frmJumpsuits.optStyleline1
        StylelineBtns(2) = frmJumpsuits.optStyleline2
        StylelineBtns(3) = frmJumpsuits.optStyleline3
        StylelineBtns(4) = frmJumpsuits.optStyleline4

        ' PantStyleBtns (1 to 4) and PantLegStyleBtns (1 to 5) come from the form's optPStyle and
        ' optLegCut buttons. The shared names do not match the form's, so search by the shared
        ' name.
        PantStyleBtns(1) = frmJumpsuits.optPStyle1
        PantStyleBtns(2) = frmJumpsuits.optPStyle2
        PantStyleBtns(3) = frmJumpsuits.optPStyle3
        PantStyleBtns(4) = frmJumpsuits.optPStyle4
        PantLegStyleBtns(1) = frmJumpsuits.optLegCut1
        PantLegStyleBtns(2) = frmJumpsuits.optLegCut2
        PantLegStyleBtns(3) = frmJumpsuits.optLegCut3
        PantLegStyleBtns(4) = frmJumpsuits.optLegCut4
        PantLegStyleBtns(5) = frmJumpsuits.optLegCut5

        ' ULengthBtns is the first array here to use slot 0: optBodLength0 through optBodLength4
        ' fill indexes 0 to 4.
        ULengthBtns(0) = frmJumpsuits.optBodLength0
        ULengthBtns(1) = frmJumpsuits.optBodLength1
        ULengthBtns(2) = frmJumpsuits.optBodLength2
        ULengthBtns(3) = frmJumpsuits.optBodLength3
        ULengthBtns(4) = frmJumpsuits.optBodLength4

        KimonoStyleBtns(1) = frmJumpsuits.optKimonoStyle1
        KimonoStyleBtns(2) = frmJumpsuits.optKimonoStyle2
        ' FDartStyleBtns and BDartStyleBtns are zero-based, slots 0 to 2, while KimonoStyleBtns
        ' just above starts at 1. A loop over these arrays needs the right lower bound for each
        ' one, or it reads an unassigned slot 0.
        FDartStyleBtns(0) = frmJumpsuits.optFDartStyle0
        FDartStyleBtns(1) = frmJumpsuits.optFDartStyle1
        FDartStyleBtns(2) = frmJumpsuits.optFDartStyle2

        BDartStyleBtns(0) = frmJumpsuits.optBDartStyle0
        BDartStyleBtns(1) = frmJumpsuits.optBDartStyle1
        BDartStyleBtns(2) = frmJumpsuits.optBDartStyle2

        ' FNeckBtns is filled from 1 to 30 and then from 33 to 35.
        FNeckBtns(1) = frmJumpsuits.optFNeck1
        FNeckBtns(2) = frmJumpsuits.optFNeck2
        FNeckBtns(3) = frmJumpsuits.optFNeck3
        FNeckBtns(4) = frmJumpsuits.optFNeck4
        FNeckBtns(5) = frmJumpsuits.optFNeck5
        FNeckBtns(6) = frmJumpsuits.optFNeck6
        FNeckBtns(7) = frmJumpsuits.optFNeck7
        FNeckBtns(8) = frmJumpsuits.optFNeck8
        FNeckBtns(9) = frmJumpsuits.optFNeck9
        FNeckBtns(10) = frmJumpsuits.optFNeck10
        FNeckBtns(11) = frmJumpsuits.optFNeck11
        FNeckBtns(12) = frmJumpsuits.optFNeck12
        FNeckBtns(13) = frmJumpsuits.optFNeck13
        FNeckBtns(14) = frmJumpsuits.optFNeck14
        FNeckBtns(15) = frmJumpsuits.optFNeck15
        FNeckBtns(16) = frmJumpsuits.optFNeck16
        FNeckBtns(17) = frmJumpsuits.optFNeck17
        FNeckBtns(18) = frmJumpsuits.optFNeck18
        FNeckBtns(19) = frmJumpsuits.optFNeck19
        FNeckBtns(20) = frmJumpsuits.optFNeck20
        FNeckBtns(21) = frmJumpsuits.optFNeck21
        FNeckBtns(22) = frmJumpsuits.optFNeck22
        FNeckBtns(23) = frmJumpsuits.optFNeck23
        FNeckBtns(24) = frmJumpsuits.optFNeck24
        FNeckBtns(25) = frmJumpsuits.optFNeck25
        FNeckBtns(26) = frmJumpsuits.optFNeck26
        FNeckBtns(27) = frmJumpsuits.optFNeck27
        FNeckBtns(28) = frmJumpsuits.optFNeck28
        FNeckBtns(29) = frmJumpsuits.optFNeck29
        FNeckBtns(30) = frmJumpsuits.optFNeck30
        ' Slots 31 and 32 are skipped, so FNeckBtns(31) and FNeckBtns(32) keep their prior value.
        ' The highest index, 35, sets the smallest upper bound the array can have.
        FNeckBtns(33) = frmJumpsuits.optFNeck33
        FNeckBtns(34) = frmJumpsuits.optFNeck34
        FNeckBtns(35) = frmJumpsuits.optFNeck35

        ' BNeckBtns runs from 1 to 9 and then jumps to 14, leaving slots 10 to 13 unassigned.
        BNeckBtns(1) = frmJumpsuits.optBNeck1
        BNeckBtns(2) = frmJumpsuits.optBNeck2
        BNeckBtns(3) = frmJumpsuits.optBNeck3
        BNeckBtns(4) = frmJumpsuits.optBNeck4
        BNeckBtns(5) = frmJumpsuits.optBNeck5
        BNeckBtns(6) = frmJumpsuits.optBNeck6
        BNeckBtns(7) = frmJumpsuits.optBNeck7
        BNeckBtns(8) = frmJumpsuits.optBNeck8
        BNeckBtns(9) = frmJumpsuits.optBNeck9
        ' optBNeck14 lands at index 14, so the array needs an upper bound of at least 14 even
        ' though only ten buttons are bound.
        BNeckBtns(14) = frmJumpsuits.optBNeck14

        ' UClosureBtns is zero-based and is filled from 0 to 8 and then at 15, leaving slots 9 to
        ' 14 as they were. BClosureBtns, which follows, is a separate array filled from
        ' optBClosure0 to optBClosure4 with no gaps.
        UClosureBtns(0) = frmJumpsuits.optClosure0
        UClosureBtns(1) = frmJumpsuits.optClosure1
        UClosureBtns(2) = frmJumpsuits.optClosure2
        UClosureBtns(3) = frmJumpsuits.optClosure3
        UClosureBtns(4) = frmJumpsuits.optClosure4
        UClosureBtns(5) = frmJumpsuits.optClosure5
        UClosureBtns(6) = frmJumpsuits.optClosure6
        UClosureBtns(7) = frmJumpsuits.optClosure7
        UClosureBtns(8) = frmJumpsuits.optClosure8
        UClosureBtns(15) = frmJumpsuits.optClosure15
        BClosureBtns(0) = frmJumpsuits.optBClosure0
        BClosureBtns(1) = frmJumpsuits.optBClosure1
        BClosureBtns(2) = frmJumpsuits.optBClosure2
        BClosureBtns(3) = frmJumpsuits.optBClosure3
        BClosureBtns(4) = frmJumpsuits.optBClosure4

        ' UFDartBtns (0 to 16) and UBDartBtns (0 to 9) are filled without gaps from optFDarts and
        ' optBDarts. They are separate from FDartStyleBtns and BDartStyleBtns above, which hold
        ' the optFDartStyle and optBDartStyle buttons.
        UFDartBtns(0) = frmJumpsuits.optFDarts0
        UFDartBtns(1) = frmJumpsuits.optFDarts1
        UFDartBtns(2) = frmJumpsuits.optFDarts2
        UFDartBtns(3) = frmJumpsuits.optFDarts3
        UFDartBtns(4) = frmJumpsuits.optFDarts4
        UFDartBtns(5) = frmJumpsuits.optFDarts5
        UFDartBtns(6) = frmJumpsuits.optFDarts6
        UFDartBtns(7) = frmJumpsuits.optFDarts7
        UFDartBtns(8) = frmJumpsuits.optFDarts8
        UFDartBtns(9) = frmJumpsuits.optFDarts9
        UFDartBtns(10) = frmJumpsuits.optFDarts10
        UFDartBtns(11) = frmJumpsuits.optFDarts11
        UFDartBtns(12) = frmJumpsuits.optFDarts12
        UFDartBtns(13) = frmJumpsuits.optFDarts13
        UFDartBtns(14) = frmJumpsuits.optFDarts14
        UFDartBtns(15) = frmJumpsuits.optFDarts15
        UFDartBtns(16) = frmJumpsuits.optFDarts16
        UBDartBtns(0) = frmJumpsuits.optBDarts0
        UBDartBtns(1) = frmJumpsuits.optBDarts1
        UBDartBtns(2) = frmJumpsuits.optBDarts2
        UBDartBtns(3) = frmJumpsuits.optBDarts3
        UBDartBtns(4) = frmJumpsuits.optBDarts4
        UBDartBtns(5) = frmJumpsuits.optBDarts5
        UBDartBtns(6) = frmJumpsuits.optBDarts6
        UBDartBtns(7) = frmJumpsuits.optBDarts7
        UBDartBtns(8) = frmJumpsuits.optBDarts8
        UBDartBtns(9) = frmJumpsuits.optBDarts9

        ' YokeStyleBtns (1 to 3) and YokeSeamBtns (1 to 5) are one-based. The yoke check boxes and
        ' cmbYokeGathers that follow are single controls bound under the form's own names.
        YokeStyleBtns(1) = frmJumpsuits.optYokeStyle1
        YokeStyleBtns(2) = frmJumpsuits.optYokeStyle2
        YokeStyleBtns(3) = frmJumpsuits.optYokeStyle3

        YokeSeamBtns(1) = frmJumpsuits.optYokeSeam1
        YokeSeamBtns(2) = frmJumpsuits.optYokeSeam2
        YokeSeamBtns(3) = frmJumpsuits.optYokeSeam3
        YokeSeamBtns(4) = frmJumpsuits.optYokeSeam4
        YokeSeamBtns(5) = frmJumpsuits.optYokeSeam5
        chkFYoke = frmJumpsuits.chkFYoke
        chkBYoke = frmJumpsuits.chkBYoke
        cmbYokeGathers = frmJumpsuits.cmbYokeGathers

        ' CollarBtns is filled from 0 to 43 with no gaps, so the array needs an upper bound of at
        ' least 43.
        CollarBtns(0) = frmJumpsuits.optCollar0
        CollarBtns(1) = frmJumpsuits.optCollar1
        CollarBtns(2) = frmJumpsuits.optCollar2
        CollarBtns(3) = frmJumpsuits.optCollar3
        CollarBtns(4) = frmJumpsuits.optCollar4
        CollarBtns(5) = frmJumpsuits.optCollar5
        CollarBtns(6) = frmJumpsuits.optCollar6
        CollarBtns(7) = frmJumpsuits.optCollar7
        CollarBtns(8) = frmJumpsuits.optCollar8
        CollarBtns(9) = frmJumpsuits.optCollar9
        CollarBtns(10) = frmJumpsuits.optCollar10
        CollarBtns(11) = frmJumpsuits.optCollar11
        CollarBtns(12) = frmJumpsuits.optCollar12
        CollarBtns(13) = frmJumpsuits.optCollar13
        CollarBtns(14) = frmJumpsuits.optCollar14
        CollarBtns(15) = frmJumpsuits.optCollar15
        CollarBtns(16) = frmJumpsuits.optCollar16
        CollarBtns(17) = frmJumpsuits.optCollar17
        CollarBtns(18) = frmJumpsuits.optCollar18
        CollarBtns(19) = frmJumpsuits.optCollar19
        CollarBtns(20) = frmJumpsuits.optCollar20
        CollarBtns(21) = frmJumpsuits.optCollar21
        CollarBtns(22) = frmJumpsuits.optCollar22
        CollarBtns(23) = frmJumpsuits.optCollar23
        CollarBtns(24) = frmJumpsuits.optCollar24
        CollarBtns(25) = frmJumpsuits.optCollar25
        CollarBtns(26) = frmJumpsuits.optCollar26
        CollarBtns(27) = frmJumpsuits.optCollar27
        CollarBtns(28) = frmJumpsuits.optCollar28
        CollarBtns(29) = frmJumpsuits.optCollar29
        CollarBtns(30) = frmJumpsuits.optCollar30
        CollarBtns(31) = frmJumpsuits.optCollar31
        CollarBtns(32) = frmJumpsuits.optCollar32
        CollarBtns(33) = frmJumpsuits.optCollar33
        CollarBtns(34) = frmJumpsuits.optCollar34
        CollarBtns(35) = frmJumpsuits.optCollar35
        CollarBtns(36) = frmJumpsuits.optCollar36
        CollarBtns(37) = frmJumpsuits.optCollar37
        CollarBtns(38) = frmJumpsuits.optCollar38
        CollarBtns(39) = frmJumpsuits.optCollar39
        CollarBtns(40) = frmJumpsuits.optCollar40
        CollarBtns(41) = frmJumpsuits.optCollar41
        CollarBtns(42) = frmJumpsuits.optCollar42
        CollarBtns(43) = frmJumpsuits.optCollar43

        ' Both lapel arrays are one-based: LapelShapeBtns runs from 1 to 2 and LapelBtns from 1 to
        ' 3.
        LapelShapeBtns(1) = frmJumpsuits.optLapelShape1
        LapelShapeBtns(2) = frmJumpsuits.optLapelShape2
        LapelBtns(1) = frmJumpsuits.optLapel1
        LapelBtns(2) = frmJumpsuits.optLapel2
        LapelBtns(3) = frmJumpsuits.optLapel3

        chkCollarBand = frmJumpsuits.chkCollarBand
        cmbCollarBandWidth = frmJumpsuits.cmbCollarBandWidth
        cmbCollarBandHeight = frmJumpsuits.cmbCollarBandHeight
        ' CollarStyleBtns takes the form's optCollarLine buttons, not its optCollar buttons;
        ' CollarBtns above holds those.
        CollarStyleBtns(1) = frmJumpsuits.optCollarLine1
        CollarStyleBtns(2) = frmJumpsuits.optCollarLine2
        CollarStyleBtns(3) = frmJumpsuits.optCollarLine3

        ' The shawl, shawl-notch, notch and roll arrays are one-based, with 4, 3, 2 and 4 slots.
        ' CollarShawlNotchBtns is bound to optShawlNotchType and CollarNotchBtns to optNotchType,
        ' so the two notch arrays never share a button.
        CollarShawlBtns(1) = frmJumpsuits.optShawl1
        CollarShawlBtns(2) = frmJumpsuits.optShawl2
        CollarShawlBtns(3) = frmJumpsuits.optShawl3
        CollarShawlBtns(4) = frmJumpsuits.optShawl4

        CollarShawlNotchBtns(1) = frmJumpsuits.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmJumpsuits.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmJumpsuits.optShawlNotchType3

        CollarNotchBtns(1) = frmJumpsuits.optNotchType1
        CollarNotchBtns(2) = frmJumpsuits.optNotchType2

        CollarRollBtns(1) = frmJumpsuits.optRollType1
        CollarRollBtns(2) = frmJumpsuits.optRollType2
        CollarRollBtns(3) = frmJumpsuits.optRollType3
        CollarRollBtns(4) = frmJumpsuits.optRollType4

        ' SleeveBtns runs from 0 to 47 without gaps, the highest index bound anywhere in this
        ' method, so the array must be at least that large.
        SleeveBtns(0) = frmJumpsuits.optSleeve0
        SleeveBtns(1) = frmJumpsuits.optSleeve1
        SleeveBtns(2) = frmJumpsuits.optSleeve2
        SleeveBtns(3) = frmJumpsuits.optSleeve3
        SleeveBtns(4) = frmJumpsuits.optSleeve4
        SleeveBtns(5) = frmJumpsuits.optSleeve5
        SleeveBtns(6) = frmJumpsuits.optSleeve6
        SleeveBtns(7) = frmJumpsuits.optSleeve7
        SleeveBtns(8) = frmJumpsuits.optSleeve8
        SleeveBtns(9) = frmJumpsuits.optSleeve9
        SleeveBtns(10) = frmJumpsuits.optSleeve10
        SleeveBtns(11) = frmJumpsuits.optSleeve11
        SleeveBtns(12) = frmJumpsuits.optSleeve12
        SleeveBtns(13) = frmJumpsuits.optSleeve13
        SleeveBtns(14) = frmJumpsuits.optSleeve14
        SleeveBtns(15) = frmJumpsuits.optSleeve15
        SleeveBtns(16) = frmJumpsuits.optSleeve16
        SleeveBtns(17) = frmJumpsuits.optSleeve17
        SleeveBtns(18) = frmJumpsuits.optSleeve18
        SleeveBtns(19) = frmJumpsuits.optSleeve19
        SleeveBtns(20) = frmJumpsuits.optSleeve20
        SleeveBtns(21) = frmJumpsuits.optSleeve21
        SleeveBtns(22) = frmJumpsuits.optSleeve22
        SleeveBtns(23) = frmJumpsuits.optSleeve23
        SleeveBtns(24) = frmJumpsuits.optSleeve24
        SleeveBtns(25) = frmJumpsuits.optSleeve25
        SleeveBtns(26) = frmJumpsuits.optSleeve26
        SleeveBtns(27) = frmJumpsuits.optSleeve27
        SleeveBtns(28) = frmJumpsuits.optSleeve28
        SleeveBtns(29) = frmJumpsuits.optSleeve29
        SleeveBtns(30) = frmJumpsuits.optSleeve30
        SleeveBtns(31) = frmJumpsuits.optSleeve31
        SleeveBtns(32) = frmJumpsuits.optSleeve32
        SleeveBtns(33) = frmJumpsuits.optSleeve33
        SleeveBtns(34) = frmJumpsuits.optSleeve34
        SleeveBtns(35) = frmJumpsuits.optSleeve35
        SleeveBtns(36) = frmJumpsuits.optSleeve36
        SleeveBtns(37) = frmJumpsuits.optSleeve37
        SleeveBtns(38) = frmJumpsuits.optSleeve38
        SleeveBtns(39) = frmJumpsuits.optSleeve39
        SleeveBtns(40) = frmJumpsuits.optSleeve40
        SleeveBtns(41) = frmJumpsuits.optSleeve41
        SleeveBtns(42) = frmJumpsuits.optSleeve42
        SleeveBtns(43) = frmJumpsuits.optSleeve43
        SleeveBtns(44) = frmJumpsuits.optSleeve44
        SleeveBtns(45) = frmJumpsuits.optSleeve45
        SleeveBtns(46) = frmJumpsuits.optSleeve46
        SleeveBtns(47) = frmJumpsuits.optSleeve47

        cmdCapReset = frmJumpsuits.cmdCapReset
        cmdCapDown = frmJumpsuits.cmdCapDown
        cmdCapUp = frmJumpsuits.cmdCapUp


        ' SleeveSeamBtns is bound to the form's optUnderarmSeam buttons, 1 to 6.
        SleeveSeamBtns(1) = frmJumpsuits.optUnderarmSeam1
        SleeveSeamBtns(2) = frmJumpsuits.optUnderarmSeam2
        SleeveSeamBtns(3) = frmJumpsuits.optUnderarmSeam3
        SleeveSeamBtns(4) = frmJumpsuits.optUnderarmSeam4
        SleeveSeamBtns(5) = frmJumpsuits.optUnderarmSeam5
        SleeveSeamBtns(6) = frmJumpsuits.optUnderarmSeam6

        SleeveHemShapeBtns(1) = frmJumpsuits.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmJumpsuits.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmJumpsuits.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmJumpsuits.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmJumpsuits.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmJumpsuits.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmJumpsuits.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmJumpsuits.optSleeveHemShape8

        ' SleeveLengthBtns (1 to 4) and SleeveCuffBtns (0 to 19) take the form's optSlvLength and
        ' optSlvCuff buttons. The shared and form names differ, so search for users by the shared
        ' name.
        SleeveLengthBtns(1) = frmJumpsuits.optSlvLength1
        SleeveLengthBtns(2) = frmJumpsuits.optSlvLength2
        SleeveLengthBtns(3) = frmJumpsuits.optSlvLength3
        SleeveLengthBtns(4) = frmJumpsuits.optSlvLength4

        SleeveCuffBtns(0) = frmJumpsuits.optSlvCuff0
        SleeveCuffBtns(1) = frmJumpsuits.optSlvCuff1
        SleeveCuffBtns(2) = frmJumpsuits.optSlvCuff2
        SleeveCuffBtns(3) = frmJumpsuits.optSlvCuff3
        SleeveCuffBtns(4) = frmJumpsuits.optSlvCuff4
        SleeveCuffBtns(5) = frmJumpsuits.optSlvCuff5
        SleeveCuffBtns(6) = frmJumpsuits.optSlvCuff6
        SleeveCuffBtns(7) = frmJumpsuits.optSlvCuff7
        SleeveCuffBtns(8) = frmJumpsuits.optSlvCuff8
        SleeveCuffBtns(9) = frmJumpsuits.optSlvCuff9
        SleeveCuffBtns(10) = frmJumpsuits.optSlvCuff10
        SleeveCuffBtns(11) = frmJumpsuits.optSlvCuff11
        SleeveCuffBtns(12) = frmJumpsuits.optSlvCuff12
        SleeveCuffBtns(13) = frmJumpsuits.optSlvCuff13
        SleeveCuffBtns(14) = frmJumpsuits.optSlvCuff14
        SleeveCuffBtns(15) = frmJumpsuits.optSlvCuff15
        SleeveCuffBtns(16) = frmJumpsuits.optSlvCuff16
        SleeveCuffBtns(17) = frmJumpsuits.optSlvCuff17
        SleeveCuffBtns(18) = frmJumpsuits.optSlvCuff18
        SleeveCuffBtns(19) = frmJumpsuits.optSlvCuff19

        ' SleeveRaglanBtns and SleeveGodetBtns are one-based, 1 to 3 each, while SleevePlacketBtns
        ' below is zero-based, 0 to 2.
        SleeveRaglanBtns(1) = frmJumpsuits.optRaglan1
        SleeveRaglanBtns(2) = frmJumpsuits.optRaglan2
        SleeveRaglanBtns(3) = frmJumpsuits.optRaglan3

        SleeveGodetBtns(1) = frmJumpsuits.optSleeveGodet1
        SleeveGodetBtns(2) = frmJumpsuits.optSleeveGodet2
        SleeveGodetBtns(3) = frmJumpsuits.optSleeveGodet3

        SleevePlacketBtns(0) = frmJumpsuits.optPlacket0
        SleevePlacketBtns(1) = frmJumpsuits.optPlacket1
        SleevePlacketBtns(2) = frmJumpsuits.optPlacket2
        chkSleeveGusset = frmJumpsuits.chkSleeveGusset

        ' chkDetachableSleeve is bound to the form's chkDetachable.
        chkDetachableSleeve = frmJumpsuits.chkDetachable
        chkShoulderPlacket = frmJumpsuits.chkShoulderPlacket

        ' LPockets is zero-based, 0 to 11. It is a different group from the eight-slot cmbPocket
        ' arrays bound at the end and from the single cmbLPocketWidth and cmbLPocketHeight combos
        ' bound earlier.
        LPockets(0) = frmJumpsuits.optLPocket0
        LPockets(1) = frmJumpsuits.optLPocket1
        LPockets(2) = frmJumpsuits.optLPocket2
        LPockets(3) = frmJumpsuits.optLPocket3
        LPockets(4) = frmJumpsuits.optLPocket4
        LPockets(5) = frmJumpsuits.optLPocket5
        LPockets(6) = frmJumpsuits.optLPocket6
        LPockets(7) = frmJumpsuits.optLPocket7
        LPockets(8) = frmJumpsuits.optLPocket8
        LPockets(9) = frmJumpsuits.optLPocket9
        LPockets(10) = frmJumpsuits.optLPocket10
        LPockets(11) = frmJumpsuits.optLPocket11

        chkFWaistPleats = frmJumpsuits.chkFWaistPleats
        chkBWaistPleats = frmJumpsuits.chkBWaistPleats

        ' The torso dart arrays are zero-based (0 to 4), but the waist dart arrays that follow are
        ' one-based (1 to 4), so FWaistDartBtns(0) and BWaistDartBtns(0) are not set here.
        FTorsoDartBtns(0) = frmJumpsuits.optFTorsoDarts0
        FTorsoDartBtns(1) = frmJumpsuits.optFTorsoDarts1
        FTorsoDartBtns(2) = frmJumpsuits.optFTorsoDarts2
        FTorsoDartBtns(3) = frmJumpsuits.optFTorsoDarts3
        FTorsoDartBtns(4) = frmJumpsuits.optFTorsoDarts4
        BTorsoDartBtns(0) = frmJumpsuits.optBTorsoDarts0
        BTorsoDartBtns(1) = frmJumpsuits.optBTorsoDarts1
        BTorsoDartBtns(2) = frmJumpsuits.optBTorsoDarts2
        BTorsoDartBtns(3) = frmJumpsuits.optBTorsoDarts3
        BTorsoDartBtns(4) = frmJumpsuits.optBTorsoDarts4
        FWaistDartBtns(1) = frmJumpsuits.optFWaistDarts1
        FWaistDartBtns(2) = frmJumpsuits.optFWaistDarts2
        FWaistDartBtns(3) = frmJumpsuits.optFWaistDarts3
        FWaistDartBtns(4) = frmJumpsuits.optFWaistDarts4
        BWaistDartBtns(1) = frmJumpsuits.optBWaistDarts1
        BWaistDartBtns(2) = frmJumpsuits.optBWaistDarts2
        BWaistDartBtns(3) = frmJumpsuits.optBWaistDarts3
        BWaistDartBtns(4) = frmJumpsuits.optBWaistDarts4

        ' PantHemBtns runs from 0 to 11 without gaps. It is distinct from HemShapeBtns further
        ' down, which is one-based.
        PantHemBtns(0) = frmJumpsuits.optHem0
        PantHemBtns(1) = frmJumpsuits.optHem1
        PantHemBtns(2) = frmJumpsuits.optHem2
        PantHemBtns(3) = frmJumpsuits.optHem3
        PantHemBtns(4) = frmJumpsuits.optHem4
        PantHemBtns(5) = frmJumpsuits.optHem5
        PantHemBtns(6) = frmJumpsuits.optHem6
        PantHemBtns(7) = frmJumpsuits.optHem7
        PantHemBtns(8) = frmJumpsuits.optHem8
        PantHemBtns(9) = frmJumpsuits.optHem9
        PantHemBtns(10) = frmJumpsuits.optHem10
        PantHemBtns(11) = frmJumpsuits.optHem11

        GodetStyleBtns(1) = frmJumpsuits.optGodetStyle1
        GodetStyleBtns(2) = frmJumpsuits.optGodetStyle2
        GodetStyleBtns(3) = frmJumpsuits.optGodetStyle3

        PantLengthBtns(1) = frmJumpsuits.optPantLength1
        PantLengthBtns(2) = frmJumpsuits.optPantLength2
        PantLengthBtns(3) = frmJumpsuits.optPantLength3
        PantLengthBtns(4) = frmJumpsuits.optPantLength4
        PantLengthBtns(5) = frmJumpsuits.optPantLength5

        ' The neck, arm and pant groups each bind four direction controls, up-down and left-right
        ' for back and front, plus one reset button per side, all under the form's own names.
        seBNeckUpDown = frmJumpsuits.seBNeckUpDown
        seBNeckLeftRight = frmJumpsuits.seBNeckLeftRight
        seFNeckUpDown = frmJumpsuits.seFNeckUpDown
        seFNeckLeftRight = frmJumpsuits.seFNeckLeftRight
        btnFNeckReset = frmJumpsuits.btnFNeckReset
        btnBNeckReset = frmJumpsuits.btnBNeckReset

        seBArmUpDown = frmJumpsuits.seBArmUpDown
        seBArmLeftRight = frmJumpsuits.seBArmLeftRight
        seFArmUpDown = frmJumpsuits.seFArmUpDown
        seFArmLeftRight = frmJumpsuits.seFArmLeftRight
        btnFArmReset = frmJumpsuits.btnFArmReset
        btnBArmReset = frmJumpsuits.btnBArmReset

        seBPantUpDown = frmJumpsuits.seBPantUpDown
        seBPantLeftRight = frmJumpsuits.seBPantLeftRight
        seFPantUpDown = frmJumpsuits.seFPantUpDown
        seFPantLeftRight = frmJumpsuits.seFPantLeftRight
        btnFPantReset = frmJumpsuits.btnFPantReset
        btnBPantReset = frmJumpsuits.btnBPantReset
        ' lblCapEase is bound here under its own name, apart from the cap buttons bound after
        ' SleeveBtns.
        lblCapEase = frmJumpsuits.lblCapEase

        ' MidriffBtns takes the form's optMidriffStyle buttons. HemShapeBtns (1 to 8) and
        ' WaistFitBtns (1 to 3), which follow, match their form names apart from the opt prefix
        ' and index.
        MidriffBtns(1) = frmJumpsuits.optMidriffStyle1
        MidriffBtns(2) = frmJumpsuits.optMidriffStyle2
        MidriffBtns(3) = frmJumpsuits.optMidriffStyle3
        MidriffBtns(4) = frmJumpsuits.optMidriffStyle4

        HemShapeBtns(1) = frmJumpsuits.optHemShape1
        HemShapeBtns(2) = frmJumpsuits.optHemShape2
        HemShapeBtns(3) = frmJumpsuits.optHemShape3
        HemShapeBtns(4) = frmJumpsuits.optHemShape4
        HemShapeBtns(5) = frmJumpsuits.optHemShape5
        HemShapeBtns(6) = frmJumpsuits.optHemShape6
        HemShapeBtns(7) = frmJumpsuits.optHemShape7
        HemShapeBtns(8) = frmJumpsuits.optHemShape8

        WaistFitBtns(1) = frmJumpsuits.optWaistFit1
        WaistFitBtns(2) = frmJumpsuits.optWaistFit2
        WaistFitBtns(3) = frmJumpsuits.optWaistFit3

        ' CrotchCutBtns is bound to optPantCut1 to 3, and slot 4 is set to Nothing outright rather
        ' than left alone, so any earlier value in it is cleared. Code that reads
        ' CrotchCutBtns(4), for example to test Checked, must check for Nothing first or it raises
        ' NullReferenceException.
        CrotchCutBtns(1) = frmJumpsuits.optPantCut1
        CrotchCutBtns(2) = frmJumpsuits.optPantCut2
        CrotchCutBtns(3) = frmJumpsuits.optPantCut3
        ' The screen offers no fourth cut (the Defaults' Culotte Cut), so none is checked for it.
        CrotchCutBtns(4) = Nothing
        chkPantGusset = frmJumpsuits.chkPantGusset
        cmbPantHemMove = frmJumpsuits.cmbPantHemMove
        chkCfBoxPleat = frmJumpsuits.chkCfBoxPleat
        chkCbBoxPleat = frmJumpsuits.chkCbBoxPleat
        chkFKickPleat = frmJumpsuits.chkFKickPleat
        chkBKickPleat = frmJumpsuits.chkBKickPleat
        ' JumpsuitLengthBtns receives the same optPantLength1 to 5 buttons already stored in
        ' PantLengthBtns, so on this screen both arrays hold the same controls slot for slot. A
        ' button checked through one array reads as checked through the other.
        JumpsuitLengthBtns(1) = frmJumpsuits.optPantLength1
        JumpsuitLengthBtns(2) = frmJumpsuits.optPantLength2
        JumpsuitLengthBtns(3) = frmJumpsuits.optPantLength3
        JumpsuitLengthBtns(4) = frmJumpsuits.optPantLength4
        JumpsuitLengthBtns(5) = frmJumpsuits.optPantLength5

        ' cmbFDartPosition and cmbBDartPosition are separate controls from cmbBTorsoDartPosition,
        ' which is bound earlier from the form's cmbBTorsoDartPos.
        cmbFDartPosition = frmJumpsuits.cmbFDartPosition
        cmbBDartPosition = frmJumpsuits.cmbBDartPosition

        ' cmbPocket, cmbPocketWidth and cmbPocketHeight are filled from 1 to 8, and one index ties
        ' the three together. For example, cmbPocket(3), cmbPocketWidth(3) and cmbPocketHeight(3)
        ' come from cmbPocket3, cmbPktWidth3 and cmbPktHeight3.
        cmbPocket(1) = frmJumpsuits.cmbPocket1
        cmbPocket(2) = frmJumpsuits.cmbPocket2
        cmbPocket(3) = frmJumpsuits.cmbPocket3
        cmbPocket(4) = frmJumpsuits.cmbPocket4
        cmbPocket(5) = frmJumpsuits.cmbPocket5
        cmbPocket(6) = frmJumpsuits.cmbPocket6
        cmbPocket(7) = frmJumpsuits.cmbPocket7
        cmbPocket(8) = frmJumpsuits.cmbPocket8

        ' Width and height are bound in pairs for each slot. The form's names use Pkt where the
        ' shared arrays use Pocket, so search by the array name.
        cmbPocketWidth(1) = frmJumpsuits.cmbPktWidth1
        cmbPocketHeight(1) = frmJumpsuits.cmbPktHeight1

        cmbPocketWidth(2) = frmJumpsuits.cmbPktWidth2
        cmbPocketHeight(2) = frmJumpsuits.cmbPktHeight2

        cmbPocketWidth(3) = frmJumpsuits.cmbPktWidth3
        cmbPocketHeight(3) = frmJumpsuits.cmbPktHeight3

        cmbPocketWidth(4) = frmJumpsuits.cmbPktWidth4
        cmbPocketHeight(4) = frmJumpsuits.cmbPktHeight4

        cmbPocketWidth(5) = frmJumpsuits.cmbPktWidth5
        cmbPocketHeight(5) = frmJumpsuits.cmbPktHeight5

        cmbPocketWidth(6) = frmJumpsuits.cmbPktWidth6
        cmbPocketHeight(6) = frmJumpsuits.cmbPktHeight6

        cmbPocketWidth(7) = frmJumpsuits.cmbPktWidth7
        cmbPocketHeight(7) = frmJumpsuits.cmbPktHeight7

        cmbPocketWidth(8) = frmJumpsuits.cmbPktWidth8
        cmbPocketHeight(8) = frmJumpsuits.cmbPktHeight8
    End Sub
End Module
